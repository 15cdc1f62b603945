/*
 * Holds the MailChimp options page. It loads the API key and list ID from stored database options
 * into two text boxes and saves them back. Credential tests and client syncing go to a presenter
 * that is built around this control. Results are shown through message boxes and through the image
 * and caption of the test button. When the application-level logMailChimp flag is set,
 * LoadSettings chooses a log file on the desktop, and later LogMC calls add lines to it.
 */
using System;

using DevExpress.Utils;

using DevExpress.XtraEditors;

using DevExpress.XtraLayout;

using vellaLix.MPPresenter;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_MailChimp : DevExpress.XtraEditors.XtraUserControl, IOptionsBase, IOptions_MailChimp
    {
        public Options_MailChimp()
        {
            // The designer controls must exist before the presenter is created, because the
            // presenter is given this view and the view's properties read those text boxes.
            InitializeComponent();
            btnTestConnection.ImageLocation = ImageLocation.MiddleCenter;
            presenter = new Options_MailChimpPresenter(this);
        }

        public void LoadSettings()
        {
            // An empty string is the default, so an option that was never saved shows as a blank
            // field instead of failing.
            APIKey = CalteBex.Config.getDBOptionValue("MailChimpAPIKey", "");
            ListID = CalteBex.Config.getDBOptionValue("MailChimpListID", "");
            if (My.MyApplication.logMailChimp == true)
            {
                // The log path is set only here, so LogMC writes to this file only after
                // LoadSettings has run with logging on.
                logFile = System.IO.Path.Combine(My.MyProject.Computer.FileSystem.SpecialDirectories.Desktop, "mclog.txt");
                // Only the key's length is logged, not the key itself.
                LogMC("APIKey Length: " + APIKey.Length);
                LogMC("ListID: " + ListID);

            }

        }

        public void SaveSettings()
        {
            CalteBex.Config.setDBOptionValue("MailChimpAPIKey", APIKey);
            CalteBex.Config.setDBOptionValue("MailChimpListID", ListID);
        }

        private Options_MailChimpPresenter presenter;
        private string logFile;
        private void btnTestConnection_Click(object sender, EventArgs e)
        {
            try
            {
                // Saving happens before validation, so the current field values are stored even
                // when the check below then rejects them.
                SaveSettings();
                if (APIKey.Length == 0 || ListID.Length == 0)
                {
                    XtraMessageBox.Show("API Key and List ID must be populated before proceeding", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    return;
                }

                // A numeric reply counts as success and is taken as the subscriber count. For
                // example, "42" gives "Test Credentials (Succeeded) 42 Subscribed in your list".
                // Any other reply is treated as error text and shown to the user.
                string res = presenter.TestCredentials();
                if (Versioned.IsNumeric(res))
                {
                    btnTestConnection.Image = My.Resources.Resources.ok_16;
                    btnTestConnection.Text = $"Test Credentials (Succeeded) {res} Subscribed in your list ";
                    LogMC("Subscribers: " + res);

                }
                else
                {
                    btnTestConnection.Image = My.Resources.Resources.cancel_16;
                    LogMC("Error Testing connection: " + res);
                    XtraMessageBox.Show($"Error Checking Credentials/Connecting to MailChimp{Constants.vbCrLf}Message returned is as follows:{Constants.vbCrLf}{res}", "Connection failed", MessageBoxButtons.OK, MessageBoxIcon.Warning);

                }

            }
            catch (Exception ex)
            {
                XtraMessageBox.Show(ex.Message, "Error Checking Credentials/Connecting to MailChimp", MessageBoxButtons.OK, MessageBoxIcon.Error);
                LogMC("Error: " + ex.Message + Constants.vbCrLf + ex.StackTrace);
            }

        }

        private void lnkFindMyAPIKey_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            try
            {
                // Process.Start opens the address in the default handler. If that throws, the
                // catch shows the address so the user can open it by hand.
                System.Diagnostics.Process.Start("http://kb.mailchimp.com/article/where-can-i-find-my-api-key/");
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show($"Unable to start your web browser - please visit {"http://kb.mailchimp.com/article/where-can-i-find-my-api-key/"} for more information", "Clinic Manager", MessageBoxButtons.OK, MessageBoxIcon.Information);

            }
        }
        private void lnklistID_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://kb.mailchimp.com/article/how-can-i-find-my-list-id");
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show($"Unable to start your web browser - please visit {"http://kb.mailchimp.com/article/how-can-i-find-my-list-id"} for more information", "Clinic Manager", MessageBoxButtons.OK, MessageBoxIcon.Information);

            }
        }

        /// <summary>
        /// There is no backing field; the value is read from and written to the text box directly,
        /// so setting it updates what the user sees.
        /// </summary>
        public string APIKey
        {
            get
            {
                return txtAPIKey.Text;
            }

            set
            {
                txtAPIKey.Text = value;
            }
        }

        public string ListID
        {
            get
            {
                return txtListID.Text;
            }

            set
            {
                txtListID.Text = value;
            }
        }

        private void btnProcess_Click(object sender, EventArgs e)
        {
            try
            {
                LogMC("Process Start");
                // The wait dialog is closed on both paths, after a normal return and in the catch,
                // so an exception during the sync does not leave it open.
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Syncing your Client list with MailChimp");
                string res = presenter.SyncClients();
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                LogMC("Process End");
                XtraMessageBox.Show(res, "Clinic Manager - MailChimp Sync Results", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            catch (Exception x)
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
                LogMC("Process Error: " + x.Message + Constants.vbCrLf + x.StackTrace);
                XtraMessageBox.Show($"Error syncing with MailChimp{Constants.vbCrLf}{x.Message}", "Clinic Manager - MailChimp", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        public void LogMC(string message)
        {
            if (My.MyApplication.logMailChimp)
            {
                try
                {
                    // Each message is appended followed by a CRLF. Any write error is swallowed,
                    // so a logging failure never interrupts the page.
                    My.MyProject.Computer.FileSystem.WriteAllText(logFile, message + Constants.vbCrLf, true);
                }
                catch
                {
                }
            }
        }
        /// <summary>
        /// Saves the two values and always returns false.
        /// </summary>
        public bool ApplyChanges()
        {
            SaveSettings();
            return false;
        }
    }
}
