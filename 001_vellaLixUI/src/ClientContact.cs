using DevExpress.XtraEditors;
using System;
using System.Windows.Forms;
using vellaLix.MPPresenter;
using myPraticeData.MPData;

namespace vellaLix.UI
{
    /// <summary>
    /// Working with client contact (phonecalls, emails, documents, etc)
    /// </summary>
    public class ClientContact
    {
        public ClientContact() 
        {
        }

        /// <summary>
        /// Display a dialog to log a phone call
        /// </summary>
        public void ProcessPhoneCall(Guid ClientGUID, string ClientName = "")
        {
            PhoneCall p = new PhoneCall();

            p.ClientGUID = ClientGUID;
            p.ClientName = ClientName;

            ClientPhoneCall d;

            // Guid.Empty (all zeros) means no client was given, so the dialog opens with no client
            // selected; any other value is passed on to tie the call to that client.
            if (p.ClientGUID == new Guid())
            {
                d = new ClientPhoneCall();
            }
            else
            {
                d = new ClientPhoneCall(ref p);
            }

            // Show() is non-modal, so this method returns at once and the window stays open; it is
            // not disposed here, it lives until the user closes it.
            d.StartPosition = FormStartPosition.CenterScreen;
            d.Show();
        }

        /// <summary>
        /// Display a dialog to add a document
        /// </summary>
        public DialogResult AddDocument(Guid ClientGUID)
        {
            ClientDocumentAdd f;
            // Guid.Empty means no client, so the parameterless constructor is used.
            if (ClientGUID == new Guid())
            {
                f = new ClientDocumentAdd();
            }
            else
            {
                f = new ClientDocumentAdd(ClientGUID);
            }

            f.StartPosition = FormStartPosition.CenterScreen;
            // ShowDialog() blocks until the dialog closes. A form shown modally is not disposed on
            // close, hence the explicit Dispose once the result has been read.
            DialogResult r = f.ShowDialog();
            f.Dispose();

            return r;
        }

        /// <summary>
        /// Display a dialog to log a new email
        /// </summary>
        public DialogResult AddEmail(Guid ClientGUID)
        {
            ClientEmailAdd f;
            if (ClientGUID == new Guid())
            {
                f = new ClientEmailAdd();
            }
            else
            {
                f = new ClientEmailAdd(ClientGUID);
            }

            f.StartPosition = FormStartPosition.CenterScreen;
            DialogResult r = f.ShowDialog();
            f.Dispose();

            return r;
        }

    }


}
