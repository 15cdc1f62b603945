/*
 * Binds two options check boxes to the shared MPS settings: LoadSettings copies the stored flags
 * into the boxes, and SaveSettings writes the checked states back.
 */
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    public partial class Options_ErrorReporting : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IOptionsBase
    {
        public Options_ErrorReporting()
        {
            InitializeComponent();
        }

        public void LoadSettings()
        {
            chkCheckForUpdates.EditValue = My.MyApplication.MPS.CheckForUpdatesOnStartup;
            chkSendErrorEmail.EditValue = My.MyApplication.MPS.SendErrorReport;
        }

        public void SaveSettings()
        {
            var mps = My.MyApplication.MPS;
            // EditValue is an object, so Conversions.ToBoolean turns it into the bool the settings
            // expect.
            mps.CheckForUpdatesOnStartup = Conversions.ToBoolean(chkCheckForUpdates.EditValue);
            mps.SendErrorReport = Conversions.ToBoolean(chkSendErrorEmail.EditValue);
        }

        public bool ApplyChanges()
        {
            SaveSettings();
            // The settings are saved first, and the result is always false.
            return false;
        }
    }
}
