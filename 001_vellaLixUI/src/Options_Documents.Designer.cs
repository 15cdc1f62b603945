using System;
using System.Runtime.CompilerServices;
using DevExpress.XtraEditors.Controls;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_Documents : DevExpress.XtraEditors.XtraUserControl
    {
        // UserControl overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is object)
            {
                components.Dispose();
            }

            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Options_Documents));
            var SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem1 = new DevExpress.Utils.ToolTipItem();
            var SuperToolTip2 = new DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem2 = new DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem2 = new DevExpress.Utils.ToolTipItem();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            txtSpellCheckDictionaryLocation = new DevExpress.XtraEditors.ButtonEdit();
            txtTemplateLocation = new DevExpress.XtraEditors.ButtonEdit();
            labelDateFormatExample = new DevExpress.XtraEditors.LabelControl();
            LabelControl24 = new DevExpress.XtraEditors.LabelControl();
            cbeDefaultDateFormat = new DevExpress.XtraEditors.ComboBoxEdit();
            LabelControl15 = new DevExpress.XtraEditors.LabelControl();
            chkSyncDocs = new DevExpress.XtraEditors.CheckEdit();
            tmeSyncDocs = new DevExpress.XtraEditors.TimeEdit();
            LabelControl5 = new DevExpress.XtraEditors.LabelControl();
            cbePreferredExcelSaveType = new DevExpress.XtraEditors.ComboBoxEdit();
            LabelControl2 = new DevExpress.XtraEditors.LabelControl();
            cbPreferredDocType = new DevExpress.XtraEditors.ComboBoxEdit();
            chkUploadFilesOnly = new DevExpress.XtraEditors.CheckEdit();
            LabelControl17 = new DevExpress.XtraEditors.LabelControl();
            LabelControl10 = new DevExpress.XtraEditors.LabelControl();
            LabelControl9 = new DevExpress.XtraEditors.LabelControl();
            txtDocumentStorageNetwork = new DevExpress.XtraEditors.ButtonEdit();
            txtDocumentStorageLocal = new DevExpress.XtraEditors.ButtonEdit();
            txtDefaultFileSaveLocation = new DevExpress.XtraEditors.ButtonEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem7 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem8 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem9 = new DevExpress.XtraLayout.EmptySpaceItem();
            EmptySpaceItem10 = new DevExpress.XtraLayout.EmptySpaceItem();
            BehaviorManager1 = new DevExpress.Utils.Behaviors.BehaviorManager(components);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)txtSpellCheckDictionaryLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)txtTemplateLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)cbeDefaultDateFormat.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)chkSyncDocs.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)tmeSyncDocs.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)cbePreferredExcelSaveType.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)cbPreferredDocType.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)chkUploadFilesOnly.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)txtDocumentStorageNetwork.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)txtDocumentStorageLocal.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)txtDefaultFileSaveLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem14).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem13).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem16).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem17).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem15).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem18).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem21).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)BehaviorManager1).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(txtSpellCheckDictionaryLocation);
            LayoutControl1.Controls.Add(txtTemplateLocation);
            LayoutControl1.Controls.Add(labelDateFormatExample);
            LayoutControl1.Controls.Add(LabelControl24);
            LayoutControl1.Controls.Add(cbeDefaultDateFormat);
            LayoutControl1.Controls.Add(LabelControl15);
            LayoutControl1.Controls.Add(chkSyncDocs);
            LayoutControl1.Controls.Add(tmeSyncDocs);
            LayoutControl1.Controls.Add(LabelControl5);
            LayoutControl1.Controls.Add(cbePreferredExcelSaveType);
            LayoutControl1.Controls.Add(LabelControl2);
            LayoutControl1.Controls.Add(cbPreferredDocType);
            LayoutControl1.Controls.Add(chkUploadFilesOnly);
            LayoutControl1.Controls.Add(LabelControl17);
            LayoutControl1.Controls.Add(LabelControl10);
            LayoutControl1.Controls.Add(LabelControl9);
            LayoutControl1.Controls.Add(txtDocumentStorageNetwork);
            LayoutControl1.Controls.Add(txtDocumentStorageLocal);
            LayoutControl1.Controls.Add(txtDefaultFileSaveLocation);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Margin = new System.Windows.Forms.Padding(8);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(1650, 1777);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // txtSpellCheckDictionaryLocation
            // 
            txtSpellCheckDictionaryLocation.Location = new System.Drawing.Point(412, 1249);
            txtSpellCheckDictionaryLocation.Margin = new System.Windows.Forms.Padding(8);
            txtSpellCheckDictionaryLocation.Name = "txtSpellCheckDictionaryLocation";
            txtSpellCheckDictionaryLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtSpellCheckDictionaryLocation.Size = new System.Drawing.Size(1208, 42);
            txtSpellCheckDictionaryLocation.StyleController = LayoutControl1;
            txtSpellCheckDictionaryLocation.TabIndex = 62;
            // 
            // txtTemplateLocation
            // 
            txtTemplateLocation.Location = new System.Drawing.Point(412, 1197);
            txtTemplateLocation.Margin = new System.Windows.Forms.Padding(8);
            txtTemplateLocation.Name = "txtTemplateLocation";
            txtTemplateLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtTemplateLocation.Size = new System.Drawing.Size(1208, 42);
            txtTemplateLocation.StyleController = LayoutControl1;
            txtTemplateLocation.TabIndex = 59;
            // 
            // labelDateFormatExample
            // 
            labelDateFormatExample.Location = new System.Drawing.Point(30, 1125);
            labelDateFormatExample.Margin = new System.Windows.Forms.Padding(8);
            labelDateFormatExample.Name = "labelDateFormatExample";
            labelDateFormatExample.Size = new System.Drawing.Size(304, 33);
            labelDateFormatExample.StyleController = LayoutControl1;
            labelDateFormatExample.TabIndex = 58;
            labelDateFormatExample.Text = "(e.g.      January 1, 2001)";
            // 
            // LabelControl24
            // 
            LabelControl24.Location = new System.Drawing.Point(30, 1030);
            LabelControl24.Margin = new System.Windows.Forms.Padding(8);
            LabelControl24.Name = "LabelControl24";
            LabelControl24.Size = new System.Drawing.Size(251, 33);
            LabelControl24.StyleController = LayoutControl1;
            LabelControl24.TabIndex = 57;
            LabelControl24.Text = "Default Date Format:";
            // 
            // cbeDefaultDateFormat
            // 
            cbeDefaultDateFormat.Location = new System.Drawing.Point(30, 1073);
            cbeDefaultDateFormat.Margin = new System.Windows.Forms.Padding(8);
            cbeDefaultDateFormat.Name = "cbeDefaultDateFormat";
            cbeDefaultDateFormat.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            cbeDefaultDateFormat.Size = new System.Drawing.Size(790, 42);
            cbeDefaultDateFormat.StyleController = LayoutControl1;
            cbeDefaultDateFormat.TabIndex = 56;
            // 
            // LabelControl15
            // 
            LabelControl15.Appearance.Options.UseTextOptions = true;
            LabelControl15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            LabelControl15.Location = new System.Drawing.Point(61, 754);
            LabelControl15.Margin = new System.Windows.Forms.Padding(8);
            LabelControl15.Name = "LabelControl15";
            LabelControl15.Size = new System.Drawing.Size(1528, 99);
            LabelControl15.StyleController = LayoutControl1;
            LabelControl15.TabIndex = 55;
            LabelControl15.Text = resources.GetString("LabelControl15.Text");
            // 
            // chkSyncDocs
            // 
            chkSyncDocs.EditValue = true;
            chkSyncDocs.Location = new System.Drawing.Point(61, 702);
            chkSyncDocs.Margin = new System.Windows.Forms.Padding(8);
            chkSyncDocs.Name = "chkSyncDocs";
            chkSyncDocs.Properties.Caption = "Sync network Documents Daily at ...";
            chkSyncDocs.Size = new System.Drawing.Size(492, 37);
            chkSyncDocs.StyleController = LayoutControl1;
            chkSyncDocs.TabIndex = 54;
            // 
            // tmeSyncDocs
            // 
            tmeSyncDocs.EditValue = new DateTime(2009, 10, 30, 13, 0, 0, 0);
            tmeSyncDocs.Location = new System.Drawing.Point(563, 702);
            tmeSyncDocs.Margin = new System.Windows.Forms.Padding(8);
            tmeSyncDocs.Name = "tmeSyncDocs";
            tmeSyncDocs.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            tmeSyncDocs.Properties.EditFormat.FormatString = "HH:mm";
            tmeSyncDocs.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            tmeSyncDocs.Properties.Mask.EditMask = "HH:mm";
            tmeSyncDocs.Properties.Mask.UseMaskAsDisplayFormat = true;
            tmeSyncDocs.Size = new System.Drawing.Size(145, 42);
            tmeSyncDocs.StyleController = LayoutControl1;
            tmeSyncDocs.TabIndex = 53;
            // 
            // LabelControl5
            // 
            LabelControl5.Location = new System.Drawing.Point(30, 526);
            LabelControl5.Margin = new System.Windows.Forms.Padding(8);
            LabelControl5.Name = "LabelControl5";
            LabelControl5.Size = new System.Drawing.Size(493, 42);
            LabelControl5.StyleController = LayoutControl1;
            LabelControl5.TabIndex = 52;
            LabelControl5.Text = "Preferred Excel save type:";
            // 
            // cbePreferredExcelSaveType
            // 
            cbePreferredExcelSaveType.Location = new System.Drawing.Point(533, 526);
            cbePreferredExcelSaveType.Margin = new System.Windows.Forms.Padding(8);
            cbePreferredExcelSaveType.Name = "cbePreferredExcelSaveType";
            cbePreferredExcelSaveType.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            cbePreferredExcelSaveType.Properties.Items.AddRange(new object[] { "xls", "xlsx" });
            cbePreferredExcelSaveType.Size = new System.Drawing.Size(170, 42);
            cbePreferredExcelSaveType.StyleController = LayoutControl1;
            cbePreferredExcelSaveType.TabIndex = 51;
            // 
            // LabelControl2
            // 
            LabelControl2.Location = new System.Drawing.Point(30, 474);
            LabelControl2.Margin = new System.Windows.Forms.Padding(8);
            LabelControl2.Name = "LabelControl2";
            LabelControl2.Size = new System.Drawing.Size(493, 42);
            LabelControl2.StyleController = LayoutControl1;
            LabelControl2.TabIndex = 50;
            LabelControl2.Text = "Default document save type:";
            // 
            // cbPreferredDocType
            // 
            cbPreferredDocType.Location = new System.Drawing.Point(533, 474);
            cbPreferredDocType.Margin = new System.Windows.Forms.Padding(8);
            cbPreferredDocType.Name = "cbPreferredDocType";
            cbPreferredDocType.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            cbPreferredDocType.Properties.Items.AddRange(new object[] { "docx", "doc", "pdf", "rtf" });
            cbPreferredDocType.Size = new System.Drawing.Size(170, 42);
            cbPreferredDocType.StyleController = LayoutControl1;
            ToolTipTitleItem1.Text = "Preferred Document Type";
            ToolTipItem1.LeftIndent = 6;
            SuperToolTip1.Items.Add(ToolTipTitleItem1);
            SuperToolTip1.Items.Add(ToolTipItem1);
            cbPreferredDocType.SuperTip = SuperToolTip1;
            cbPreferredDocType.TabIndex = 49;
            // 
            // chkUploadFilesOnly
            // 
            chkUploadFilesOnly.EditValue = true;
            chkUploadFilesOnly.Location = new System.Drawing.Point(30, 427);
            chkUploadFilesOnly.Margin = new System.Windows.Forms.Padding(8);
            chkUploadFilesOnly.Name = "chkUploadFilesOnly";
            chkUploadFilesOnly.Properties.Caption = "Upload only when syncing files";
            chkUploadFilesOnly.Size = new System.Drawing.Size(1590, 37);
            chkUploadFilesOnly.StyleController = LayoutControl1;
            ToolTipTitleItem2.Appearance.Image = vellaLix.UI.My.Resources.Resources.information;
            ToolTipTitleItem2.Appearance.Options.UseImage = true;
            ToolTipTitleItem2.Image = vellaLix.UI.My.Resources.Resources.information;
            ToolTipTitleItem2.Text = "What is this?";
            ToolTipItem2.LeftIndent = 6;
            ToolTipItem2.Text = "We recommend that this option should remain checked unless you require ALL the Practice files to be copied to your computer";
            SuperToolTip2.Items.Add(ToolTipTitleItem2);
            SuperToolTip2.Items.Add(ToolTipItem2);
            chkUploadFilesOnly.SuperTip = SuperToolTip2;
            chkUploadFilesOnly.TabIndex = 48;
            // 
            // LabelControl17
            // 
            LabelControl17.Location = new System.Drawing.Point(30, 256);
            LabelControl17.Margin = new System.Windows.Forms.Padding(8);
            LabelControl17.Name = "LabelControl17";
            LabelControl17.Size = new System.Drawing.Size(978, 33);
            LabelControl17.StyleController = LayoutControl1;
            LabelControl17.TabIndex = 47;
            LabelControl17.Text = "Default document save location (when not saving a document to the Client record)";
            // 
            // LabelControl10
            // 
            LabelControl10.Location = new System.Drawing.Point(30, 161);
            LabelControl10.Margin = new System.Windows.Forms.Padding(8);
            LabelControl10.Name = "LabelControl10";
            LabelControl10.Size = new System.Drawing.Size(838, 33);
            LabelControl10.StyleController = LayoutControl1;
            LabelControl10.TabIndex = 45;
            LabelControl10.Text = "Server (shared documents) - Store Client documents and images here:";
            // 
            // LabelControl9
            // 
            LabelControl9.Location = new System.Drawing.Point(30, 66);
            LabelControl9.Margin = new System.Windows.Forms.Padding(8);
            LabelControl9.Name = "LabelControl9";
            LabelControl9.Size = new System.Drawing.Size(686, 33);
            LabelControl9.StyleController = LayoutControl1;
            LabelControl9.TabIndex = 43;
            LabelControl9.Text = "This computer - Store Client documents and images here:";
            // 
            // txtDocumentStorageNetwork
            // 
            txtDocumentStorageNetwork.Location = new System.Drawing.Point(30, 204);
            txtDocumentStorageNetwork.Margin = new System.Windows.Forms.Padding(8);
            txtDocumentStorageNetwork.Name = "txtDocumentStorageNetwork";
            txtDocumentStorageNetwork.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtDocumentStorageNetwork.Size = new System.Drawing.Size(1590, 42);
            txtDocumentStorageNetwork.StyleController = LayoutControl1;
            txtDocumentStorageNetwork.TabIndex = 44;
            // 
            // txtDocumentStorageLocal
            // 
            txtDocumentStorageLocal.Location = new System.Drawing.Point(30, 109);
            txtDocumentStorageLocal.Margin = new System.Windows.Forms.Padding(8);
            txtDocumentStorageLocal.Name = "txtDocumentStorageLocal";
            txtDocumentStorageLocal.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtDocumentStorageLocal.Size = new System.Drawing.Size(1590, 42);
            txtDocumentStorageLocal.StyleController = LayoutControl1;
            txtDocumentStorageLocal.TabIndex = 42;
            // 
            // txtDefaultFileSaveLocation
            // 
            txtDefaultFileSaveLocation.EditValue = "";
            txtDefaultFileSaveLocation.Location = new System.Drawing.Point(30, 299);
            txtDefaultFileSaveLocation.Margin = new System.Windows.Forms.Padding(8);
            txtDefaultFileSaveLocation.Name = "txtDefaultFileSaveLocation";
            txtDefaultFileSaveLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            txtDefaultFileSaveLocation.Size = new System.Drawing.Size(1590, 42);
            txtDefaultFileSaveLocation.StyleController = LayoutControl1;
            txtDefaultFileSaveLocation.TabIndex = 46;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, EmptySpaceItem1, LayoutControlItem3, LayoutControlItem2, LayoutControlItem4, EmptySpaceItem2, LayoutControlItem11, LayoutControlItem9, LayoutControlItem10, LayoutControlItem7, LayoutControlItem8, EmptySpaceItem4, EmptySpaceItem5, LayoutControlGroup2, LayoutControlItem16, LayoutControlItem17, LayoutControlItem15, EmptySpaceItem7, LayoutControlItem18, LayoutControlItem21, EmptySpaceItem3, EmptySpaceItem8, EmptySpaceItem9, EmptySpaceItem10, LayoutControlItem5, LayoutControlItem6 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new System.Drawing.Size(1650, 1777);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.Control = LabelControl17;
            LayoutControlItem1.Location = new System.Drawing.Point(0, 226);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(1600, 43);
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 321);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(1600, 76);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = LabelControl9;
            LayoutControlItem3.Location = new System.Drawing.Point(0, 36);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(1600, 43);
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = LabelControl10;
            LayoutControlItem2.Location = new System.Drawing.Point(0, 131);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(1600, 43);
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = txtDefaultFileSaveLocation;
            LayoutControlItem6.Location = new System.Drawing.Point(0, 269);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(1600, 52);
            LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = txtDocumentStorageNetwork;
            LayoutControlItem4.Location = new System.Drawing.Point(0, 174);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(1600, 52);
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = txtDocumentStorageLocal;
            LayoutControlItem5.Location = new System.Drawing.Point(0, 79);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(1600, 52);
            LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem5.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.Location = new System.Drawing.Point(0, 0);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(1600, 36);
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem11
            // 
            LayoutControlItem11.Control = chkUploadFilesOnly;
            LayoutControlItem11.Location = new System.Drawing.Point(0, 397);
            LayoutControlItem11.Name = "LayoutControlItem11";
            LayoutControlItem11.Size = new System.Drawing.Size(1600, 47);
            LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem11.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            LayoutControlItem9.Control = LabelControl2;
            LayoutControlItem9.Location = new System.Drawing.Point(0, 444);
            LayoutControlItem9.MinSize = new System.Drawing.Size(144, 17);
            LayoutControlItem9.Name = "LayoutControlItem9";
            LayoutControlItem9.Size = new System.Drawing.Size(503, 52);
            LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            LayoutControlItem10.Control = cbPreferredDocType;
            LayoutControlItem10.Location = new System.Drawing.Point(503, 444);
            LayoutControlItem10.Name = "LayoutControlItem10";
            LayoutControlItem10.Size = new System.Drawing.Size(180, 52);
            LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem10.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = LabelControl5;
            LayoutControlItem7.Location = new System.Drawing.Point(0, 496);
            LayoutControlItem7.MinSize = new System.Drawing.Size(133, 17);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new System.Drawing.Size(503, 52);
            LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem8
            // 
            LayoutControlItem8.Control = cbePreferredExcelSaveType;
            LayoutControlItem8.Location = new System.Drawing.Point(503, 496);
            LayoutControlItem8.Name = "LayoutControlItem8";
            LayoutControlItem8.Size = new System.Drawing.Size(180, 52);
            LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem8.TextVisible = false;
            // 
            // EmptySpaceItem4
            // 
            EmptySpaceItem4.AllowHotTrack = false;
            EmptySpaceItem4.Location = new System.Drawing.Point(683, 444);
            EmptySpaceItem4.Name = "EmptySpaceItem4";
            EmptySpaceItem4.Size = new System.Drawing.Size(917, 52);
            EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem5
            // 
            EmptySpaceItem5.AllowHotTrack = false;
            EmptySpaceItem5.Location = new System.Drawing.Point(683, 496);
            EmptySpaceItem5.Name = "EmptySpaceItem5";
            EmptySpaceItem5.Size = new System.Drawing.Size(917, 52);
            EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem12, LayoutControlItem14, LayoutControlItem13, EmptySpaceItem6 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 594);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.Size = new System.Drawing.Size(1600, 270);
            LayoutControlGroup2.Text = "Automatically Check all Network Documents Daily";
            // 
            // LayoutControlItem12
            // 
            LayoutControlItem12.Control = LabelControl15;
            LayoutControlItem12.Location = new System.Drawing.Point(0, 52);
            LayoutControlItem12.Name = "LayoutControlItem12";
            LayoutControlItem12.Size = new System.Drawing.Size(1538, 109);
            LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem12.TextVisible = false;
            // 
            // LayoutControlItem14
            // 
            LayoutControlItem14.Control = tmeSyncDocs;
            LayoutControlItem14.Location = new System.Drawing.Point(502, 0);
            LayoutControlItem14.Name = "LayoutControlItem14";
            LayoutControlItem14.Size = new System.Drawing.Size(155, 52);
            LayoutControlItem14.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem14.TextVisible = false;
            // 
            // LayoutControlItem13
            // 
            LayoutControlItem13.Control = chkSyncDocs;
            LayoutControlItem13.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem13.Name = "LayoutControlItem13";
            LayoutControlItem13.Size = new System.Drawing.Size(502, 52);
            LayoutControlItem13.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem13.TextVisible = false;
            // 
            // EmptySpaceItem6
            // 
            EmptySpaceItem6.AllowHotTrack = false;
            EmptySpaceItem6.Location = new System.Drawing.Point(657, 0);
            EmptySpaceItem6.Name = "EmptySpaceItem6";
            EmptySpaceItem6.Size = new System.Drawing.Size(881, 52);
            EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem16
            // 
            LayoutControlItem16.Control = LabelControl24;
            LayoutControlItem16.Location = new System.Drawing.Point(0, 1000);
            LayoutControlItem16.Name = "LayoutControlItem16";
            LayoutControlItem16.Size = new System.Drawing.Size(1600, 43);
            LayoutControlItem16.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem16.TextVisible = false;
            // 
            // LayoutControlItem17
            // 
            LayoutControlItem17.Control = cbeDefaultDateFormat;
            LayoutControlItem17.Location = new System.Drawing.Point(0, 1043);
            LayoutControlItem17.Name = "LayoutControlItem17";
            LayoutControlItem17.Size = new System.Drawing.Size(800, 52);
            LayoutControlItem17.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem17.TextVisible = false;
            // 
            // LayoutControlItem15
            // 
            LayoutControlItem15.Control = labelDateFormatExample;
            LayoutControlItem15.Location = new System.Drawing.Point(0, 1095);
            LayoutControlItem15.Name = "LayoutControlItem15";
            LayoutControlItem15.Size = new System.Drawing.Size(1600, 43);
            LayoutControlItem15.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem15.TextVisible = false;
            // 
            // EmptySpaceItem7
            // 
            EmptySpaceItem7.AllowHotTrack = false;
            EmptySpaceItem7.Location = new System.Drawing.Point(800, 1043);
            EmptySpaceItem7.Name = "EmptySpaceItem7";
            EmptySpaceItem7.Size = new System.Drawing.Size(800, 52);
            EmptySpaceItem7.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem18
            // 
            LayoutControlItem18.Control = txtSpellCheckDictionaryLocation;
            LayoutControlItem18.Location = new System.Drawing.Point(0, 1219);
            LayoutControlItem18.Name = "LayoutControlItem18";
            LayoutControlItem18.Size = new System.Drawing.Size(1600, 52);
            LayoutControlItem18.Text = "Spellchecker Dictionary Location";
            LayoutControlItem18.TextSize = new System.Drawing.Size(379, 33);
            // 
            // LayoutControlItem21
            // 
            LayoutControlItem21.Control = txtTemplateLocation;
            LayoutControlItem21.Location = new System.Drawing.Point(0, 1167);
            LayoutControlItem21.Name = "LayoutControlItem21";
            LayoutControlItem21.Size = new System.Drawing.Size(1600, 52);
            LayoutControlItem21.Text = "Letter Template Location";
            LayoutControlItem21.TextSize = new System.Drawing.Size(379, 33);
            // 
            // EmptySpaceItem3
            // 
            EmptySpaceItem3.AllowHotTrack = false;
            EmptySpaceItem3.Location = new System.Drawing.Point(0, 1271);
            EmptySpaceItem3.Name = "EmptySpaceItem3";
            EmptySpaceItem3.Size = new System.Drawing.Size(1600, 456);
            EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem8
            // 
            EmptySpaceItem8.AllowHotTrack = false;
            EmptySpaceItem8.Location = new System.Drawing.Point(0, 1138);
            EmptySpaceItem8.Name = "EmptySpaceItem8";
            EmptySpaceItem8.Size = new System.Drawing.Size(1600, 29);
            EmptySpaceItem8.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem9
            // 
            EmptySpaceItem9.AllowHotTrack = false;
            EmptySpaceItem9.Location = new System.Drawing.Point(0, 864);
            EmptySpaceItem9.Name = "EmptySpaceItem9";
            EmptySpaceItem9.Size = new System.Drawing.Size(1600, 136);
            EmptySpaceItem9.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem10
            // 
            EmptySpaceItem10.AllowHotTrack = false;
            EmptySpaceItem10.Location = new System.Drawing.Point(0, 548);
            EmptySpaceItem10.Name = "EmptySpaceItem10";
            EmptySpaceItem10.Size = new System.Drawing.Size(1600, 46);
            EmptySpaceItem10.TextSize = new System.Drawing.Size(0, 0);
            // 
            // Options_Documents
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(15f, 33f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            Controls.Add(LayoutControl1);
            Margin = new System.Windows.Forms.Padding(8);
            Name = "Options_Documents";
            Size = new System.Drawing.Size(1650, 1777);
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)txtSpellCheckDictionaryLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)txtTemplateLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)cbeDefaultDateFormat.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)chkSyncDocs.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)tmeSyncDocs.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)cbePreferredExcelSaveType.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)cbPreferredDocType.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)chkUploadFilesOnly.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)txtDocumentStorageNetwork.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)txtDocumentStorageLocal.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)txtDefaultFileSaveLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem14).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem13).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem16).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem17).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem15).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem18).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem21).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)BehaviorManager1).EndInit();
            ResumeLayout(false);
        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl17 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl10 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl9 { get; set; }

        private DevExpress.XtraEditors.ButtonEdit _txtDocumentStorageNetwork;

        internal virtual DevExpress.XtraEditors.ButtonEdit txtDocumentStorageNetwork
        {
            get
            {
                return _txtDocumentStorageNetwork;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler ButtonClickEventHandler = txtDocumentStorageNetwork_ButtonClick;
                if (_txtDocumentStorageNetwork is object)
                {
                    _txtDocumentStorageNetwork.ButtonClick -= ButtonClickEventHandler;
                }

                _txtDocumentStorageNetwork = value;
                if (_txtDocumentStorageNetwork is object)
                {
                    _txtDocumentStorageNetwork.ButtonClick += ButtonClickEventHandler;
                }
            }
        }

        private DevExpress.XtraEditors.ButtonEdit _txtDocumentStorageLocal;

        internal virtual DevExpress.XtraEditors.ButtonEdit txtDocumentStorageLocal
        {
            get
            {
                return _txtDocumentStorageLocal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler ButtonClickEventHandler = txtDocumentStorageLocal_ButtonClick;
                if (_txtDocumentStorageLocal is object)
                {
                    _txtDocumentStorageLocal.ButtonClick -= ButtonClickEventHandler;
                }

                _txtDocumentStorageLocal = value;
                if (_txtDocumentStorageLocal is object)
                {
                    _txtDocumentStorageLocal.ButtonClick += ButtonClickEventHandler;
                }
            }
        }

        private DevExpress.XtraEditors.ButtonEdit _txtDefaultFileSaveLocation;

        internal virtual DevExpress.XtraEditors.ButtonEdit txtDefaultFileSaveLocation
        {
            get
            {
                return _txtDefaultFileSaveLocation;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler ButtonClickEventHandler = txtDefaultFileSaveLocation_ButtonClick;
                if (_txtDefaultFileSaveLocation is object)
                {
                    _txtDefaultFileSaveLocation.ButtonClick -= ButtonClickEventHandler;
                }

                _txtDefaultFileSaveLocation = value;
                if (_txtDefaultFileSaveLocation is object)
                {
                    _txtDefaultFileSaveLocation.ButtonClick += ButtonClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl5 { get; set; }
        internal virtual DevExpress.XtraEditors.ComboBoxEdit cbePreferredExcelSaveType { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl2 { get; set; }
        internal virtual DevExpress.XtraEditors.ComboBoxEdit cbPreferredDocType { get; set; }
        internal virtual DevExpress.XtraEditors.CheckEdit chkUploadFilesOnly { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl15 { get; set; }
        internal virtual DevExpress.XtraEditors.CheckEdit chkSyncDocs { get; set; }
        internal virtual DevExpress.XtraEditors.TimeEdit tmeSyncDocs { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem14 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl labelDateFormatExample { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl LabelControl24 { get; set; }

        private DevExpress.XtraEditors.ComboBoxEdit _cbeDefaultDateFormat;

        internal virtual DevExpress.XtraEditors.ComboBoxEdit cbeDefaultDateFormat
        {
            get
            {
                return _cbeDefaultDateFormat;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EditValueChangedEventHandler = cbeDefaultDateFormat_EditValueChanged;
                if (_cbeDefaultDateFormat is object)
                {
                    _cbeDefaultDateFormat.EditValueChanged -= EditValueChangedEventHandler;
                }

                _cbeDefaultDateFormat = value;
                if (_cbeDefaultDateFormat is object)
                {
                    _cbeDefaultDateFormat.EditValueChanged += EditValueChangedEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem16 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem7 { get; set; }

        private DevExpress.XtraEditors.ButtonEdit _txtSpellCheckDictionaryLocation;

        internal virtual DevExpress.XtraEditors.ButtonEdit txtSpellCheckDictionaryLocation
        {
            get
            {
                return _txtSpellCheckDictionaryLocation;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler ButtonClickEventHandler = txtSpellcheckDictionaryLocation_ButtonClick;
                if (_txtSpellCheckDictionaryLocation is object)
                {
                    _txtSpellCheckDictionaryLocation.ButtonClick -= ButtonClickEventHandler;
                }

                _txtSpellCheckDictionaryLocation = value;
                if (_txtSpellCheckDictionaryLocation is object)
                {
                    _txtSpellCheckDictionaryLocation.ButtonClick += ButtonClickEventHandler;
                }
            }
        }

        private DevExpress.XtraEditors.ButtonEdit _txtTemplateLocation;

        internal virtual DevExpress.XtraEditors.ButtonEdit txtTemplateLocation
        {
            get
            {
                return _txtTemplateLocation;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ButtonPressedEventHandler ButtonClickEventHandler = txtTemplateLocation_ButtonClick;
                if (_txtTemplateLocation is object)
                {
                    _txtTemplateLocation.ButtonClick -= ButtonClickEventHandler;
                }

                _txtTemplateLocation = value;
                if (_txtTemplateLocation is object)
                {
                    _txtTemplateLocation.ButtonClick += ButtonClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem18 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem21 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem8 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem9 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem10 { get; set; }
        internal virtual DevExpress.Utils.Behaviors.BehaviorManager BehaviorManager1 { get; set; }
    }
}
