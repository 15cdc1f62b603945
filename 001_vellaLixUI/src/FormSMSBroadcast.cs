/*
 * Builds an SMS broadcast dialog from the client segment entries marked selected, showing them in
 * a read-only grid. Entries whose mobile number reads "(NONE)" are unselected and given an error
 * remark. The count of still-selected entries appears in the details caption and again in a Yes/No
 * prompt. On Yes, the presenter, which was given this form as its view, is asked to send.
 */
namespace vellaLix.UI
{
    #region DLLs

    using System;
    using System.Collections.Generic;
    using Data;
    using DevExpress.XtraEditors;
    using DevExpress.XtraGrid.Views.Grid;
    using System.Windows.Forms;

    #endregion

    #region Class: FormSMSBroadcast

    public partial class FormSMSBroadcast : ISMSMultiple
    {
        #region Fields

        private SMSMultiplePresenter presenter;
        private List<ClientSegment> _recipientList;

        #endregion

        #region Constructor

        public FormSMSBroadcast()
        {
            Activated += ClientSearch_Activated;
            FormClosing += ClientSearch_FormClosing;
            Shown += ClientSearch_Shown;

            // Created before the segment constructor runs, since that constructor adds to it
            // through RecipientList after this().
            _recipientList = new List<ClientSegment>();

            InitializeComponent();
            Icon = My.Resources.Resources.bpa;
            presenter = new SMSMultiplePresenter(this);
        }

        #region Properties

        private int _clientSearchOption;

        public int ClientSearchOption
        {
            get { return _clientSearchOption; }
            set { _clientSearchOption = value; }
        }

        public List<ClientSegment> RecipientList
        {
            get { return _recipientList; }
            set { _recipientList = value; }
        }

        public string Message
        {
            // A null editor value becomes an empty string, so readers of Message never see null.
            get { return meMessage.EditValue == null ? string.Empty : meMessage.EditValue.ToString(); }
            set { meMessage.EditValue = value; }
        }

        #endregion

        public FormSMSBroadcast(DevExpress.Xpo.XPCollection<ClientSegment> SelectedSegmentClients)
            : this()
        {
            // Only entries with IsSelected are kept, and the list holds those same objects, so
            // later flag changes also show on the source collection.
            foreach (var S in SelectedSegmentClients)
            {
                if (S.IsSelected)
                {
                    RecipientList.Add(S);
                }
            }

            gcRecipients.DataSource = RecipientList;

            gvRecipients.OptionsBehavior.Editable = false;

            ValidateMobilePhones();
        }

        private void ValidateMobilePhones()
        {
            foreach(var cs in RecipientList)
            {
                // The match ignores case, so "(none)" counts too. For example, with three entries
                // and one "(none)", the caption reports 2 recipients.
                if (cs.Client.MobilePhoneNumbers.ToString().ToUpper().Equals("(NONE)"))
                {
                    cs.IsSelected = false;
                    cs.Remarks = "ERR: No valid mobile number was found.";
                }
            }

            esiBroadcastDetails.Text = string.Format("This message will be sent to <b><u><size=14>{0}</b></u></size> recipients.", GetValidRecipients());
        }

        #endregion

        #region Events

        /// <summary>
        /// Each activation moves focus to Cancel, while Shown puts it on the message editor.
        /// </summary>
        private void ClientSearch_Activated(object sender, EventArgs e)
        {
            btnClose.Focus();
        }

        private void ClientSearch_FormClosing(object sender, FormClosingEventArgs e)
        {
        }

        private void ClientSearch_Shown(object sender, EventArgs e)
        {
            meMessage.Focus();
        }

        #endregion

        /// <summary>
        /// Counts entries still flagged IsSelected; an empty list gives 0.
        /// </summary>
        private int GetValidRecipients()
        {
            int cnt = 0;

            foreach(var r in RecipientList)
            {
                if (r.IsSelected)
                {
                    cnt++;
                }
            }

            return cnt;
        }

        private void sbStartBroadcast_Click(object sender, EventArgs e)
        {
            // The count is taken again here, so it reflects the numbers cleared by
            // ValidateMobilePhones.
            if(DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("You will be sending to {0} recipients. Do you wish to continue?", GetValidRecipients()), "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) == DialogResult.Yes)
            {
                presenter.SendMessage();
            }
        }

        private void gvRecipients_DataSourceChanged(object sender, EventArgs e)
        {
        }
    }

    #endregion
}
