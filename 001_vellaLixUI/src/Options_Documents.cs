/*
 * Lets the user edit document settings: local and network storage folders, the default save
 * folder, upload and daily sync options, preferred document and Excel types, date format, template
 * folder and dictionary folder. LoadSettings copies values from MyApplication.MPS into the
 * editors, and SaveSettings copies them back with VB conversions. ApplyChanges then runs
 * SaveSettings. The designer-generated properties attach the click and value-changed handlers
 * below when InitializeComponent assigns each control. Load fills the date format list, and each
 * folder field's button opens a folder picker.
 */
using DevExpress.Utils.Behaviors;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class Options_Documents : XtraUserControl, IOptionsBase, IOptions_Documents
    {
        /// <summary>
        /// Built in the constructor with this control passed in; nothing else in this file uses it.
        /// </summary>
        private Options_DocumentsPresenter presenter;

        public Options_Documents()
        {
            // The date format list is filled in the Load handler, not here, so the combo has no
            // items until the control is first loaded.
            this.Load += Options_Documents_Load;
            InitializeComponent();
            // Runs after InitializeComponent, so every editor and its handler already exist when
            // the presenter gets this view.
            presenter = new Options_DocumentsPresenter(this);
        }

        /// <summary>
        /// Copies each stored setting straight into its editor's EditValue with no conversion;
        /// SaveSettings does the reverse mapping.
        /// </summary>
        public void LoadSettings()
        {
            var settings = MyApplication.MPS;
            txtDocumentStorageLocal.EditValue = settings.LocalDocumentFolder;
            txtDocumentStorageNetwork.EditValue = settings.RemoteDocumentPath;
            txtDefaultFileSaveLocation.EditValue = settings.DefaultFileSaveLocation;
            chkUploadFilesOnly.EditValue = settings.FileUploadOnly;
            cbPreferredDocType.EditValue = settings.PreferredDocType;
            cbePreferredExcelSaveType.EditValue = settings.PreferredExcelSaveType;
            chkSyncDocs.EditValue = settings.DailyDocSync;
            tmeSyncDocs.EditValue = settings.DailyDocSyncTime;
            txtTemplateLocation.EditValue = settings.TemplateLocation;
            // Setting EditValue raises EditValueChanged, which refreshes the example label through
            // cbeDefaultDateFormat_EditValueChanged.
            cbeDefaultDateFormat.EditValue = settings.DefaultDateFormat;
            txtTemplateLocation.EditValue = settings.TemplateLocation;
            txtSpellCheckDictionaryLocation.EditValue = settings.DictionaryLocation;
        }

        /// <summary>
        /// Turns each editor's EditValue back into the setting's type with Microsoft.VisualBasic
        /// Conversions and writes it to MyApplication.MPS.
        /// </summary>
        public void SaveSettings()
        {
            var settings = MyApplication.MPS;
            settings.LocalDocumentFolder = Conversions.ToString(txtDocumentStorageLocal.EditValue);
            settings.RemoteDocumentPath = Conversions.ToString(txtDocumentStorageNetwork.EditValue);
            settings.DefaultFileSaveLocation = Conversions.ToString(txtDefaultFileSaveLocation.EditValue);
            settings.FileUploadOnly = Conversions.ToBoolean(chkUploadFilesOnly.EditValue);
            settings.PreferredDocType = Conversions.ToString(cbPreferredDocType.EditValue);
            settings.PreferredExcelSaveType = Conversions.ToString(cbePreferredExcelSaveType.EditValue);
            settings.DailyDocSync = Conversions.ToBoolean(chkSyncDocs.EditValue);
            // The time editor holds a DateTime, but the setting is stored as 24-hour text. The
            // designer default of 13:00 is saved as "13:00".
            settings.DailyDocSyncTime = Strings.Format(Conversions.ToDate(tmeSyncDocs.EditValue), "HH:mm");
            settings.TemplateLocation = Conversions.ToString(txtTemplateLocation.EditValue);
            settings.DefaultDateFormat = Conversions.ToString(cbeDefaultDateFormat.EditValue);
            settings.TemplateLocation = Conversions.ToString(txtTemplateLocation.EditValue);
            settings.DictionaryLocation = Conversions.ToString(txtSpellCheckDictionaryLocation.EditValue);
        }

        /// <summary>
        /// Writes the two editors' display Text first. SaveSettings then runs and writes the same
        /// two settings again from EditValue, so those values are the ones that remain.
        /// </summary>
        public bool ApplyChanges()
        {
            MyApplication.MPS.DefaultFileSaveLocation = txtDefaultFileSaveLocation.Text;
            MyApplication.MPS.DefaultDateFormat = cbeDefaultDateFormat.Text;
            SaveSettings();
            // return default on a bool yields false.
            return default;
        }

        /// <summary>
        /// Picks one of two lists from the current culture's short date pattern. A pattern such as
        /// "dd/MM/yyyy" starts with "d" and gets the day-first list.
        /// </summary>
        private void PopulateDefaultFormatList()
        {
            if (System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.StartsWith("d"))
            {
                cbeDefaultDateFormat.Properties.Items.Add("d/M/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("d/MM/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("dd/MM/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("MM/dd/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("ddd, d MMM yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("dddd, d MMMM yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("d/M/yy");
                cbeDefaultDateFormat.Properties.Items.Add("d/MM/yy");
                cbeDefaultDateFormat.Properties.Items.Add("dd/MM/yy");
                cbeDefaultDateFormat.Properties.Items.Add("ddd, d MMM yy");
                cbeDefaultDateFormat.Properties.Items.Add("dddd, d MMMM yy");
            }
            else
            {
                // Used for any pattern not starting with "d", such as "M/d/yyyy", so month-first
                // formats are offered.
                cbeDefaultDateFormat.Properties.Items.Add("M/d/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("MM/d/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("MM/dd/yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("ddd, MMM d, yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("dddd, MMMM d, yyyy");
                cbeDefaultDateFormat.Properties.Items.Add("M/d/yy");
                cbeDefaultDateFormat.Properties.Items.Add("MM/d/yy");
                cbeDefaultDateFormat.Properties.Items.Add("MM/dd/yy");
                cbeDefaultDateFormat.Properties.Items.Add("ddd, MMM d, yy");
                cbeDefaultDateFormat.Properties.Items.Add("dddd, MMMM d, yy");
            }
        }

        /// <summary>
        /// Splices the combo's text into a composite format item, so "dd/MM/yyyy" becomes "(e.g.
        /// {0:dd/MM/yyyy})". The label then shows today's date in that pattern.
        /// </summary>
        private void cbeDefaultDateFormat_EditValueChanged(object sender, EventArgs e)
        {
            labelDateFormatExample.Text = string.Format("(e.g.     {0:" + ((ComboBoxEdit)sender).Text + "})", DateTime.Today);
        }

        /// <summary>
        /// Adds items each time Load fires; Load is wired in the constructor.
        /// </summary>
        private void Options_Documents_Load(object sender, EventArgs e)
        {
            PopulateDefaultFormatList();
        }

        /// <summary>
        /// Each folder button follows the same pattern: show a FolderBrowserDialog, copy
        /// SelectedPath only on OK, then dispose the dialog.
        /// </summary>
        private void txtSpellcheckDictionaryLocation_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var oFolder = new FolderBrowserDialog();
            var argbMAINDIR = oFolder;
            argbMAINDIR.Description = @"Select the Dictionary files location... (...\Dict\)";
            // The dialog is modal; Cancel or closing it leaves the field's current value
            // unchanged.
            if (argbMAINDIR.ShowDialog() == DialogResult.OK)
            {
                txtSpellCheckDictionaryLocation.EditValue = argbMAINDIR.SelectedPath;
            }

            argbMAINDIR = null;
            // Releases the dialog's resources whether or not a folder was chosen.
            oFolder.Dispose();
        }

        /// <summary>
        /// Sets the folder used when a document is not saved to the Client record.
        /// </summary>
        private void txtDefaultFileSaveLocation_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var oFolder = new FolderBrowserDialog();
            var argbMAINDIR = oFolder;
            argbMAINDIR.Description = @"Select the Default file Save location...";
            if (argbMAINDIR.ShowDialog() == DialogResult.OK)
            {
                txtDefaultFileSaveLocation.EditValue = argbMAINDIR.SelectedPath;
            }

            argbMAINDIR = null;
            oFolder.Dispose();
        }

        /// <summary>
        /// Sets the local folder for Client documents and images.
        /// </summary>
        private void txtDocumentStorageLocal_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var oFolder = new FolderBrowserDialog();
            var argbMAINDIR = oFolder;
            argbMAINDIR.Description = @"Select the Local Client Document Storage location...";
            if (argbMAINDIR.ShowDialog() == DialogResult.OK)
            {
                txtDocumentStorageLocal.EditValue = argbMAINDIR.SelectedPath;
            }

            argbMAINDIR = null;
            oFolder.Dispose();
        }

        /// <summary>
        /// Sets the server folder for shared Client documents and images.
        /// </summary>
        private void txtDocumentStorageNetwork_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var oFolder = new FolderBrowserDialog();
            var argbMAINDIR = oFolder;
            argbMAINDIR.Description = @"Select the Network Client Document Storage location...";
            if (argbMAINDIR.ShowDialog() == DialogResult.OK)
            {
                txtDocumentStorageNetwork.EditValue = argbMAINDIR.SelectedPath;
            }

            argbMAINDIR = null;
            oFolder.Dispose();
        }

        /// <summary>
        /// Sets the folder that holds letter templates.
        /// </summary>
        private void txtTemplateLocation_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var oFolder = new FolderBrowserDialog();
            var argbMAINDIR = oFolder;
            argbMAINDIR.Description = @"Select the Letter Editor Template location...";
            if (argbMAINDIR.ShowDialog() == DialogResult.OK)
            {
                txtTemplateLocation.EditValue = argbMAINDIR.SelectedPath;
            }

            argbMAINDIR = null;
            oFolder.Dispose();
        }
    }
}
