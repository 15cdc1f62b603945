/*
 * Provides a system options panel that starts two helper executables from the program's directory,
 * resets saved layouts, and loads or saves the low-graphics flag through the IOptionsBase methods.
 * The reindex handler builds a quoted command line from the local database config, runs the
 * updater hidden and blocks until it exits, with a wait dialog shown around it. QuoteArgument
 * escapes each value so backslashes and quotes survive Windows command-line parsing. ApplyChanges
 * writes the checkbox value back into the shared settings object.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using CalteBex;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    public partial class Options_System : DevExpress.XtraEditors.XtraUserControl, IOptionsBase
    {
        public Options_System()
        {
            InitializeComponent();
        }

        private void btnOpenBPAlliedSettings_Click(object sender, EventArgs e)
        {
            string sBPAlliedSettings = Path.Combine(MyProject.Application.Info.DirectoryPath, "MPSettings.exe");

            // start the settings program (provided there is one there)
            try
            {
                // A missing executable makes Process.Start throw Win32Exception, which the catch
                // turns into a not-found message, so the warning below only appears once the
                // program has started.
                Process.Start(sBPAlliedSettings);

                XtraMessageBox.Show("Please close Jallevio Allied before making any changes in 'Jallevio Allied Settings'", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            catch (System.ComponentModel.Win32Exception)
            {
                // show info message
                XtraMessageBox.Show("Jallevio Allied Settings program not found", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        private void btnReindex_Click(object sender, EventArgs e)
        {
            ProcessStartInfo startInfo;
            // The wait dialog is hidden separately on the error path and on the success path,
            // because the catch returns early.
            MyProject.Forms.MainForm.ShowNewWaitDialog("Reindex in progress...");
            try
            {
                // Start the MPNetworkDBUpdater.exe to reindex database.
                startInfo = new ProcessStartInfo();
                startInfo.FileName = Path.Combine(Application.StartupPath, "MPNetworkDBUpdater.exe");
                startInfo.Arguments = string.Format(" /I {0} /D {1} /U {2} /P {3} /REINDEX", QuoteArgument(CalteBex.Config.getLocalSQLServer()), QuoteArgument(CalteBex.Config.getLocalDBName()), QuoteArgument(CalteBex.Config.getLocalDBUsername()), QuoteArgument(CalteBex.Config.getLocalDBPassword()));
                startInfo.WindowStyle = ProcessWindowStyle.Hidden;
                // WaitForExit blocks this handler until the updater finishes, so the completion
                // message only appears after the reindex ends.
                Process.Start(startInfo).WaitForExit();
                startInfo = null;
            }
            catch (Exception ex)
            {
                MyProject.Forms.MainForm.HideNewWaitDialog();
                XtraMessageBox.Show("Error during reindex process...\r\n" + ex.Message, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }
            MyProject.Forms.MainForm.HideNewWaitDialog();
            XtraMessageBox.Show("Please close and re-open Jallevio Allied to complete the reindex process", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }

        /// <summary>
        /// Wraps the value in double quotes under the Windows argument rules: backslashes are kept
        /// as they are unless a quote follows, in which case they are doubled and one more escapes
        /// the quote. For example, C:\dir\ becomes "C:\dir\\" and a\"b becomes "a\\\"b". A null
        /// value gives "".
        /// </summary>
        private static string QuoteArgument(string value)
        {
            StringBuilder sb = new StringBuilder("\"");
            int slashes = 0;
            foreach (char ch in value ?? string.Empty)
            {
                if (ch == '\\') { slashes++; continue; }
                sb.Append('\\', ch == '"' ? slashes * 2 + 1 : slashes);
                slashes = 0;
                sb.Append(ch);
            }
            // Trailing backslashes are doubled so they do not escape the closing quote.
            sb.Append('\\', slashes * 2).Append('"');
            return sb.ToString();
        }

        public void LoadSettings()
        {
            chkLowGraphicsMode.EditValue = MyApplication.MPS.LowGraphicsMode;
        }
        public void SaveSettings()
        {
            // Convert.ToBoolean turns a null EditValue into false.
            MyApplication.MPS.LowGraphicsMode = Convert.ToBoolean(chkLowGraphicsMode.EditValue);
        }

        public bool ApplyChanges()
        {
            SaveSettings();
            return default;
        }

        private void btnResetLayouts_Click(object sender, EventArgs e)
        {
            if (XtraMessageBox.Show("This action will reset Report, Toolbar and Screen layouts to their default settings (excl. Client Details Layout)" + "\r\n" + "Please close all screens before continuing.", "Jallevio Allied", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) == DialogResult.OK)
            {
                // The reset runs for the current user only after the user confirms with OK.
                Config.ResetLayouts(MyApplication.MPS.UserFiles, MyApplication.CurrentUser.UserID);
            }
        }
    }
}
