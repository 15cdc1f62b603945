/*
 * Options page for the Tyro EFTPOS settings. LoadSettings fills the checkbox and text edits from
 * Config and My.MyApplication.MPS, and records the checkbox state. SaveSettings, also reached
 * through ApplyChanges, stores the site reference. It acts on the enabled flag only when the flag
 * differs from that recorded state. The buttons and links start external processes.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using CalteBex;

namespace vellaLix.UI
{

    public partial class Options_Tyro : XtraUserControl, MPPresenter.IOptionsBase
    {
        public Options_Tyro()
        {
            InitializeComponent();
        }

        public void LoadSettings()
        {
            // Setting Checked raises EditValueChanged when the value changes, so the settings
            // group's enabled state follows the stored option.
            TyroEnabledCheckbox.Checked = Config.TyroEftposEnabled();
            // SaveSettings compares against this value. It is only assigned here, so it keeps the
            // loaded state until LoadSettings runs again.
            TyroOldValue = TyroEnabledCheckbox.Checked;
            TyroSiteReferenceTextEdit.EditValue = My.MyApplication.MPS.TyroSiteReference;
            TyroMIDTextEdit.EditValue = My.MyApplication.MPS.TyroMerchantID;
            TyroTIDTextEdit.EditValue = My.MyApplication.MPS.TyroTerminalID;
        }

        private bool TyroOldValue;

        public void SaveSettings()
        {
            // Only the site reference is written back; the MID and TID edits are read-only and
            // never saved.
            My.MyApplication.MPS.TyroSiteReference = Conversions.ToString(TyroSiteReferenceTextEdit.EditValue);
            // The option is written only when the checkbox changed since LoadSettings. Turning it
            // on also creates the adapter on the main form; turning it off only stores the option.
            if (TyroOldValue != TyroEnabledCheckbox.Checked)
            {
                Config.setDBOptionValue("TyroEftposEnabled", TyroEnabledCheckbox.Checked.ToString());
                if (TyroEnabledCheckbox.Checked)
                {
                    My.MyProject.Forms.MainForm.TyroAdapterCreate();
                }
            }
        }

        private void btnTyroVersion_Click(object sender, EventArgs e)
        {
            My.MyProject.Forms.MainForm.TAdapter.VersionNumber();
        }


        private void btnTyroAdapter_Click(object sender, EventArgs e)
        {
            string TyroPathName = Config.TyroInstallLocation();
            if (Information.IsNothing(TyroPathName) || TyroPathName.Equals(string.Empty))
            {
                XtraMessageBox.Show("Tyro Adapter Installation not found", "Tyro not installed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // For example, an install folder D becomes D\Configuration.exe. An empty location or a
            // missing file shows a message instead of starting a process.
            TyroPathName = System.IO.Path.Combine(TyroPathName, "Configuration.exe");
            if (!My.MyProject.Computer.FileSystem.FileExists(TyroPathName))
            {
                XtraMessageBox.Show($"Tyro Configuration program not found in {TyroPathName}", "Tyro not installed", MessageBoxButtons.OK, 
                    MessageBoxIcon.Exclamation);
                return;
            }
            Process.Start(TyroPathName);
        }

        private void lnkTyroMPHelp_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            Process.Start("http://helpv5.vellalix.example/OptTyro.htm");
        }

        private void lnkTyroAdapterHelp_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            Process.Start("http://helpv5.vellalix.example/TyroTerm.htm");
        }

        private void TyroEnabledCheckbox_EditValueChanged(object sender, EventArgs e)
        {
            TyroLayoutGroup.Enabled = TyroEnabledCheckbox.Checked;
        }

        public bool ApplyChanges()
        {
            SaveSettings();
            // The default for bool is false, so the result is false whatever SaveSettings did.
            return default;
        }
    }
}
