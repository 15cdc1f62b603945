using vellaLix.UI.My;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using vellaLix.MPPresenter;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraEditors;
using vellaLix.Data;
using DevExpress.XtraGrid;
using System;
using System.Windows.Forms;
using TelriRa;
using DevExpress.XtraPrinting;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraEditors.Controls;
using System.Drawing;
using DevExpress.XtraEditors.Repository;
using DevExpress.Xpo;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;

namespace vellaLix.UI {
    public partial class EFTDailyReconciliation : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IEFTDailyReconciliation, vellaLix.MPPresenter.IReport {
        private System.ComponentModel.IContainer components;

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && components != null) {
                    components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer
        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(EFTDailyReconciliation));
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue2 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
            this.colReconciled = new DevExpress.XtraGrid.Columns.GridColumn();
            this.chkReconciled = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.SplitContainerControl1 = new DevExpress.XtraEditors.SplitContainerControl();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.btnPrintRight = new DevExpress.XtraEditors.SimpleButton();
            this.ddMerchantID = new DevExpress.XtraEditors.ImageComboBoxEdit();
            this.btnReconcile = new DevExpress.XtraEditors.SimpleButton();
            this.btnProcess = new DevExpress.XtraEditors.SimpleButton();
            this.chkFilter = new DevExpress.XtraEditors.CheckEdit();
            this.dteFrom = new DevExpress.XtraEditors.DateEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnCSV = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrintLeft = new DevExpress.XtraEditors.SimpleButton();
            this.btnSaveLayout = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            this.btnGo = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.SplitContainerControl2 = new DevExpress.XtraEditors.SplitContainerControl();
            this.grdEFTReport = new DevExpress.XtraGrid.GridControl();
            this.gvEFTReport = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colTransactionDateTime = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colReferenceNumber = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddClient = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colCardType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colGLAmount = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPractitionerID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colLocationID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colStatus = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colResult = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuthorisationCode = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colGLGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colTransactionType = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colMerchantID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colTerminalID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ImageCollection1 = new DevExpress.Utils.ImageCollection(this.components);
            this.chkGroupSession = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.ddNotes1 = new DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            this.grdTyroOutput = new DevExpress.XtraGrid.GridControl();
            this.ReconciliationdetailTransactionBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.gvTyroOutput = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.coltransactionlocaldatetime = new DevExpress.XtraGrid.Columns.GridColumn();
            this.coltyroreference = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colamount1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colcardtype1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colmerchantreference = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colsettlementdate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.coltype = new DevExpress.XtraGrid.Columns.GridColumn();
            ((System.ComponentModel.ISupportInitialize)this.chkReconciled).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitContainerControl1).BeginInit();
            this.SplitContainerControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ddMerchantID.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkFilter.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitContainerControl2).BeginInit();
            this.SplitContainerControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.grdEFTReport).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvEFTReport).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddClient).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ImageCollection1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkGroupSession).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddNotes1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.grdTyroOutput).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ReconciliationdetailTransactionBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvTyroOutput).BeginInit();
            this.SuspendLayout();
            // 
            // colReconciled
            // 
            this.colReconciled.Caption = "Reconciled";
            this.colReconciled.ColumnEdit = this.chkReconciled;
            this.colReconciled.FieldName = "Reconciled";
            this.colReconciled.Name = "colReconciled";
            this.colReconciled.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colReconciled.Visible = true;
            this.colReconciled.VisibleIndex = 14;
            this.colReconciled.Width = 57;
            // 
            // chkReconciled
            // 
            this.chkReconciled.AutoHeight = false;
            this.chkReconciled.Caption = "Check";
            this.chkReconciled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value;
            this.chkReconciled.Name = "chkReconciled";
            // 
            // SplitContainerControl1
            // 
            this.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default;
            this.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.SplitContainerControl1.Horizontal = false;
            this.SplitContainerControl1.Location = new System.Drawing.Point(0, 0);
            this.SplitContainerControl1.Name = "SplitContainerControl1";
            // 
            // SplitContainerControl1.Panel1
            // 
            this.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right;
            this.SplitContainerControl1.Panel1.Controls.Add(this.LayoutControl1);
            this.SplitContainerControl1.Panel1.MinSize = 75;
            this.SplitContainerControl1.Panel1.Text = "Appointment Summary Report";
            // 
            // SplitContainerControl1.Panel2
            // 
            this.SplitContainerControl1.Panel2.Controls.Add(this.SplitContainerControl2);
            this.SplitContainerControl1.Panel2.Text = "Panel2";
            this.SplitContainerControl1.Size = new System.Drawing.Size(1092, 514);
            this.SplitContainerControl1.SplitterPosition = 126;
            this.SplitContainerControl1.TabIndex = 2;
            this.SplitContainerControl1.Text = "SplitContainerControl1";
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.AllowCustomization = false;
            this.LayoutControl1.Controls.Add(this.btnPrintRight);
            this.LayoutControl1.Controls.Add(this.ddMerchantID);
            this.LayoutControl1.Controls.Add(this.btnReconcile);
            this.LayoutControl1.Controls.Add(this.btnProcess);
            this.LayoutControl1.Controls.Add(this.chkFilter);
            this.LayoutControl1.Controls.Add(this.dteFrom);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Controls.Add(this.btnCSV);
            this.LayoutControl1.Controls.Add(this.btnPrintLeft);
            this.LayoutControl1.Controls.Add(this.btnSaveLayout);
            this.LayoutControl1.Controls.Add(this.btnPrintPreview);
            this.LayoutControl1.Controls.Add(this.btnGo);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem4, this.LayoutControlItem9, this.LayoutControlItem5 });
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(290, 148, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(1088, 126);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // btnPrintRight
            // 
            this.btnPrintRight.Location = new System.Drawing.Point(997, 12);
            this.btnPrintRight.Name = "btnPrintRight";
            this.btnPrintRight.Size = new System.Drawing.Size(79, 22);
            this.btnPrintRight.StyleController = this.LayoutControl1;
            this.btnPrintRight.TabIndex = 12;
            this.btnPrintRight.Text = "Print Right";
            // 
            // ddMerchantID
            // 
            this.ddMerchantID.Location = new System.Drawing.Point(117, 38);
            this.ddMerchantID.Name = "ddMerchantID";
            this.ddMerchantID.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddMerchantID.Size = new System.Drawing.Size(164, 20);
            this.ddMerchantID.StyleController = this.LayoutControl1;
            this.ddMerchantID.TabIndex = 11;
            // 
            // btnReconcile
            // 
            this.btnReconcile.Location = new System.Drawing.Point(285, 38);
            this.btnReconcile.Name = "btnReconcile";
            this.btnReconcile.Size = new System.Drawing.Size(96, 22);
            this.btnReconcile.StyleController = this.LayoutControl1;
            this.btnReconcile.TabIndex = 10;
            this.btnReconcile.Text = "Reconcile";
            // 
            // btnProcess
            // 
            this.btnProcess.Location = new System.Drawing.Point(919, 35);
            this.btnProcess.Name = "btnProcess";
            this.btnProcess.Size = new System.Drawing.Size(73, 22);
            this.btnProcess.StyleController = this.LayoutControl1;
            this.btnProcess.TabIndex = 9;
            this.btnProcess.Text = "Process";
            // 
            // chkFilter
            // 
            this.chkFilter.Location = new System.Drawing.Point(930, 95);
            this.chkFilter.Name = "chkFilter";
            this.chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            this.chkFilter.Size = new System.Drawing.Size(146, 19);
            this.chkFilter.StyleController = this.LayoutControl1;
            this.chkFilter.TabIndex = 8;
            // 
            // dteFrom
            // 
            this.dteFrom.EditValue = null;
            this.dteFrom.Location = new System.Drawing.Point(117, 12);
            this.dteFrom.Name = "dteFrom";
            this.dteFrom.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleRight, ((System.Drawing.Image)(resources.GetObject("dteFrom.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", null, null, true)});
            this.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteFrom.Size = new System.Drawing.Size(164, 22);
            this.dteFrom.StyleController = this.LayoutControl1;
            this.dteFrom.TabIndex = 0;
            // 
            // btnClose
            // 
            this.btnClose.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right);
            this.btnClose.Location = new System.Drawing.Point(930, 69);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(146, 22);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 7;
            this.btnClose.Text = "Close";
            // 
            // btnCSV
            // 
            this.btnCSV.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right);
            this.btnCSV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight;
            this.btnCSV.Location = new System.Drawing.Point(930, 38);
            this.btnCSV.Name = "btnCSV";
            this.btnCSV.Size = new System.Drawing.Size(146, 27);
            this.btnCSV.StyleController = this.LayoutControl1;
            this.btnCSV.TabIndex = 6;
            this.btnCSV.Text = "Export to CSV";
            // 
            // btnPrintLeft
            // 
            this.btnPrintLeft.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right);
            this.btnPrintLeft.Location = new System.Drawing.Point(930, 12);
            this.btnPrintLeft.Name = "btnPrintLeft";
            this.btnPrintLeft.Size = new System.Drawing.Size(63, 22);
            this.btnPrintLeft.StyleController = this.LayoutControl1;
            this.btnPrintLeft.TabIndex = 4;
            this.btnPrintLeft.Text = "Print Left";
            // 
            // btnSaveLayout
            // 
            this.btnSaveLayout.Location = new System.Drawing.Point(433, 7);
            this.btnSaveLayout.Name = "btnSaveLayout";
            this.btnSaveLayout.Size = new System.Drawing.Size(152, 22);
            this.btnSaveLayout.StyleController = this.LayoutControl1;
            this.btnSaveLayout.TabIndex = 1;
            this.btnSaveLayout.Text = "Save Report Layout";
            // 
            // btnPrintPreview
            // 
            this.btnPrintPreview.Anchor = (System.Windows.Forms.AnchorStyles)(System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right);
            this.btnPrintPreview.Location = new System.Drawing.Point(913, 12);
            this.btnPrintPreview.Name = "btnPrintPreview";
            this.btnPrintPreview.Size = new System.Drawing.Size(73, 22);
            this.btnPrintPreview.StyleController = this.LayoutControl1;
            this.btnPrintPreview.TabIndex = 3;
            this.btnPrintPreview.Text = "Preview";
            // 
            // btnGo
            // 
            this.btnGo.Location = new System.Drawing.Point(285, 12);
            this.btnGo.Name = "btnGo";
            this.btnGo.Size = new System.Drawing.Size(96, 22);
            this.btnGo.StyleController = this.LayoutControl1;
            this.btnGo.TabIndex = 2;
            this.btnGo.Text = "Load";
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.btnSaveLayout;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(426, 0);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(163, 35);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.btnProcess;
            this.LayoutControlItem9.Location = new System.Drawing.Point(907, 26);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(77, 26);
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnPrintPreview;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(901, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(77, 26);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem1, this.LayoutControlItem8, this.LayoutControlItem7, this.LayoutControlItem11, this.EmptySpaceItem2, this.LayoutControlItem3, this.LayoutControlItem6, this.LayoutControlItem2, this.LayoutControlItem10, this.LayoutControlItem12 });
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(1088, 126);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.dteFrom;
            this.LayoutControlItem1.CustomizationFormText = "From...";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(273, 26);
            this.LayoutControlItem1.Text = "Reconciliation Date";
            this.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(100, 20);
            this.LayoutControlItem1.TextToControlDistance = 5;
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.btnClose;
            this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
            this.LayoutControlItem8.Location = new System.Drawing.Point(918, 57);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(150, 26);
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnPrintLeft;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(918, 0);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(67, 26);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem11
            // 
            this.LayoutControlItem11.Control = this.chkFilter;
            this.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            this.LayoutControlItem11.Location = new System.Drawing.Point(918, 83);
            this.LayoutControlItem11.MaxSize = new System.Drawing.Size(150, 23);
            this.LayoutControlItem11.MinSize = new System.Drawing.Size(150, 23);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.Size = new System.Drawing.Size(150, 23);
            this.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem11.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(373, 0);
            this.EmptySpaceItem2.MaxSize = new System.Drawing.Size(0, 101);
            this.EmptySpaceItem2.MinSize = new System.Drawing.Size(10, 101);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(545, 106);
            this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnGo;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(273, 0);
            this.LayoutControlItem3.MaxSize = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnCSV;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(918, 26);
            this.LayoutControlItem6.MinSize = new System.Drawing.Size(80, 26);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(150, 31);
            this.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.btnReconcile;
            this.LayoutControlItem2.Location = new System.Drawing.Point(273, 26);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(100, 80);
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            this.LayoutControlItem10.Control = this.ddMerchantID;
            this.LayoutControlItem10.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem10.Name = "LayoutControlItem10";
            this.LayoutControlItem10.Size = new System.Drawing.Size(273, 80);
            this.LayoutControlItem10.Text = "Merchant ID";
            this.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(100, 20);
            this.LayoutControlItem10.TextToControlDistance = 5;
            // 
            // LayoutControlItem12
            // 
            this.LayoutControlItem12.Control = this.btnPrintRight;
            this.LayoutControlItem12.Location = new System.Drawing.Point(985, 0);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.Size = new System.Drawing.Size(83, 26);
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem12.TextVisible = false;
            // 
            // SplitContainerControl2
            // 
            this.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.SplitContainerControl2.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None;
            this.SplitContainerControl2.Location = new System.Drawing.Point(0, 0);
            this.SplitContainerControl2.Name = "SplitContainerControl2";
            // 
            // SplitContainerControl2.Panel1
            // 
            this.SplitContainerControl2.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.SplitContainerControl2.Panel1.CaptionLocation = DevExpress.Utils.Locations.Right;
            this.SplitContainerControl2.Panel1.Controls.Add(this.grdEFTReport);
            this.SplitContainerControl2.Panel1.ShowCaption = true;
            this.SplitContainerControl2.Panel1.Text = "EFT Transactions in vellaLix";
            // 
            // SplitContainerControl2.Panel2
            // 
            this.SplitContainerControl2.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.SplitContainerControl2.Panel2.CaptionLocation = DevExpress.Utils.Locations.Right;
            this.SplitContainerControl2.Panel2.Controls.Add(this.grdTyroOutput);
            this.SplitContainerControl2.Panel2.ShowCaption = true;
            this.SplitContainerControl2.Panel2.Text = "Tyro EFT Details";
            this.SplitContainerControl2.Size = new System.Drawing.Size(1088, 372);
            this.SplitContainerControl2.SplitterPosition = 543;
            this.SplitContainerControl2.TabIndex = 5;
            this.SplitContainerControl2.Text = "SplitContainerControl2";
            // 
            // grdEFTReport
            // 
            this.grdEFTReport.DataMember = null;
            this.grdEFTReport.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdEFTReport.EmbeddedNavigator.Buttons.Append.Visible = false;
            this.grdEFTReport.Location = new System.Drawing.Point(0, 0);
            this.grdEFTReport.MainView = this.gvEFTReport;
            this.grdEFTReport.Name = "grdEFTReport";
            this.grdEFTReport.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.chkReconciled, this.chkGroupSession, this.ddNotes1, this.ddClient });
            this.grdEFTReport.ShowOnlyPredefinedDetails = true;
            this.grdEFTReport.Size = new System.Drawing.Size(539, 349);
            this.grdEFTReport.TabIndex = 0;
            this.grdEFTReport.UseEmbeddedNavigator = true;
            this.grdEFTReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvEFTReport });
            // 
            // gvEFTReport
            // 
            this.gvEFTReport.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colID, this.colTransactionDateTime, this.colReferenceNumber, this.colClientGUID, this.colCardType, this.colAmount, this.colGLAmount, this.colPractitionerID, this.colLocationID, this.colStatus, this.colResult, this.colAuthorisationCode, this.colGLGUID, this.colTransactionType, this.colMerchantID, this.colTerminalID, this.colReconciled });
            this.gvEFTReport.CustomizationFormBounds = new System.Drawing.Rectangle(1507, 438, 208, 189);
            this.gvEFTReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None;
            FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue1.PredefinedName = "Green Fill";
            FormatConditionRuleValue1.Value1 = true;
            this.gvEFTReport.FormatRules.Add(new DevExpress.XtraGrid.GridFormatRule() { Name = "lhs_f0", Column = this.colReconciled, ColumnApplyTo = this.colReconciled, Rule = FormatConditionRuleValue1 });
            FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue2.PredefinedName = "Red Fill";
            FormatConditionRuleValue2.Value1 = false;
            this.gvEFTReport.FormatRules.Add(new DevExpress.XtraGrid.GridFormatRule() { Name = "lhs_f1", Column = this.colReconciled, ColumnApplyTo = this.colReconciled, Rule = FormatConditionRuleValue2 });
            this.gvEFTReport.GridControl = this.grdEFTReport;
            this.gvEFTReport.GroupSummary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "CardType", null, "Count: {0}"),
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GLAmount", null, "(Amount (General Ledger): SUM={0:0.##})")});
            this.gvEFTReport.Images = this.ImageCollection1;
            this.gvEFTReport.Name = "gvEFTReport";
            this.gvEFTReport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
            this.gvEFTReport.OptionsBehavior.Editable = false;
            this.gvEFTReport.OptionsFind.AlwaysVisible = true;
            this.gvEFTReport.OptionsFind.ClearFindOnClose = false;
            this.gvEFTReport.OptionsLayout.LayoutVersion = "5.8";
            this.gvEFTReport.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gvEFTReport.OptionsSelection.EnableAppearanceFocusedRow = false;
            this.gvEFTReport.OptionsSelection.MultiSelect = true;
            this.gvEFTReport.OptionsView.ShowFooter = true;
            // 
            // colID
            // 
            this.colID.FieldName = "GLGUID";
            this.colID.Name = "colID";
            this.colID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colID.OptionsColumn.ShowInCustomizationForm = false;
            // 
            // colTransactionDateTime
            // 
            this.colTransactionDateTime.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss";
            this.colTransactionDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom;
            this.colTransactionDateTime.FieldName = "TransactionDateTime";
            this.colTransactionDateTime.Name = "colTransactionDateTime";
            this.colTransactionDateTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colTransactionDateTime.Visible = true;
            this.colTransactionDateTime.VisibleIndex = 0;
            this.colTransactionDateTime.Width = 84;
            // 
            // colReferenceNumber
            // 
            this.colReferenceNumber.Caption = "Reference Number";
            this.colReferenceNumber.FieldName = "ReferenceNumber";
            this.colReferenceNumber.Name = "colReferenceNumber";
            this.colReferenceNumber.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colReferenceNumber.Visible = true;
            this.colReferenceNumber.VisibleIndex = 1;
            // 
            // colClientGUID
            // 
            this.colClientGUID.Caption = "Client";
            this.colClientGUID.ColumnEdit = this.ddClient;
            this.colClientGUID.FieldName = "ClientGUID";
            this.colClientGUID.Name = "colClientGUID";
            this.colClientGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colClientGUID.Visible = true;
            this.colClientGUID.VisibleIndex = 2;
            this.colClientGUID.Width = 57;
            // 
            // ddClient
            // 
            this.ddClient.AutoHeight = false;
            this.ddClient.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, true, false, false, DevExpress.XtraEditors.ImageLocation.MiddleRight, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", null, null, true)});
            this.ddClient.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.ddClient.DisplayMember = "ClientFirstLastName";
            this.ddClient.Name = "ddClient";
            this.ddClient.NullText = "";
            this.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never;
            this.ddClient.ValueMember = "ClientGUID";
            // 
            // colCardType
            // 
            this.colCardType.FieldName = "CardType";
            this.colCardType.Name = "colCardType";
            this.colCardType.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colCardType.Visible = true;
            this.colCardType.VisibleIndex = 3;
            this.colCardType.Width = 57;
            // 
            // colAmount
            // 
            this.colAmount.Caption = "Amount (EFTPOS)";
            this.colAmount.DisplayFormat.FormatString = "c2";
            this.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colAmount.FieldName = "Amount";
            this.colAmount.Name = "colAmount";
            this.colAmount.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colAmount.Visible = true;
            this.colAmount.VisibleIndex = 6;
            // 
            // colGLAmount
            // 
            this.colGLAmount.Caption = "Amount (General Ledger)";
            this.colGLAmount.DisplayFormat.FormatString = "c2";
            this.colGLAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colGLAmount.FieldName = "GLAmount";
            this.colGLAmount.Name = "colGLAmount";
            this.colGLAmount.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colGLAmount.Visible = true;
            this.colGLAmount.VisibleIndex = 5;
            // 
            // colPractitionerID
            // 
            this.colPractitionerID.Caption = "Practitioner";
            this.colPractitionerID.FieldName = "GLPractitionerID";
            this.colPractitionerID.Name = "colPractitionerID";
            this.colPractitionerID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colPractitionerID.Visible = true;
            this.colPractitionerID.VisibleIndex = 7;
            // 
            // colLocationID
            // 
            this.colLocationID.Caption = "Location";
            this.colLocationID.FieldName = "GLLocationID";
            this.colLocationID.Name = "colLocationID";
            this.colLocationID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colLocationID.Visible = true;
            this.colLocationID.VisibleIndex = 8;
            // 
            // colStatus
            // 
            this.colStatus.FieldName = "Status";
            this.colStatus.Name = "colStatus";
            this.colStatus.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colStatus.Visible = true;
            this.colStatus.VisibleIndex = 4;
            this.colStatus.Width = 57;
            // 
            // colResult
            // 
            this.colResult.FieldName = "Result";
            this.colResult.Name = "colResult";
            this.colResult.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colResult.Visible = true;
            this.colResult.VisibleIndex = 9;
            this.colResult.Width = 57;
            // 
            // colAuthorisationCode
            // 
            this.colAuthorisationCode.FieldName = "AuthorisationCode";
            this.colAuthorisationCode.Name = "colAuthorisationCode";
            this.colAuthorisationCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colAuthorisationCode.Visible = true;
            this.colAuthorisationCode.VisibleIndex = 10;
            this.colAuthorisationCode.Width = 57;
            // 
            // colGLGUID
            // 
            this.colGLGUID.FieldName = "GLGUID";
            this.colGLGUID.Name = "colGLGUID";
            this.colGLGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colGLGUID.OptionsColumn.ShowInCustomizationForm = false;
            // 
            // colTransactionType
            // 
            this.colTransactionType.FieldName = "TransactionType";
            this.colTransactionType.Name = "colTransactionType";
            this.colTransactionType.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colTransactionType.Visible = true;
            this.colTransactionType.VisibleIndex = 11;
            this.colTransactionType.Width = 57;
            // 
            // colMerchantID
            // 
            this.colMerchantID.Caption = "Merchant ID";
            this.colMerchantID.FieldName = "MerchantID";
            this.colMerchantID.Name = "colMerchantID";
            this.colMerchantID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colMerchantID.Visible = true;
            this.colMerchantID.VisibleIndex = 12;
            // 
            // colTerminalID
            // 
            this.colTerminalID.Caption = "Terminal ID";
            this.colTerminalID.FieldName = "TerminalID";
            this.colTerminalID.Name = "colTerminalID";
            this.colTerminalID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True;
            this.colTerminalID.Visible = true;
            this.colTerminalID.VisibleIndex = 13;
            // 
            // ImageCollection1
            // 
            this.ImageCollection1.ImageStream = ((DevExpress.Utils.ImageCollectionStreamer)(resources.GetObject("ImageCollection1.ImageStream")));
            // 
            // chkGroupSession
            // 
            this.chkGroupSession.AutoHeight = false;
            this.chkGroupSession.Caption = "Check";
            this.chkGroupSession.Name = "chkGroupSession";
            this.chkGroupSession.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive;
            // 
            // ddNotes1
            // 
            this.ddNotes1.AutoHeight = false;
            this.ddNotes1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddNotes1.Name = "ddNotes1";
            this.ddNotes1.PopupFormMinSize = new System.Drawing.Size(100, 0);
            this.ddNotes1.ReadOnly = true;
            this.ddNotes1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.ddNotes1.ShowIcon = false;
            // 
            // grdTyroOutput
            // 
            this.grdTyroOutput.DataSource = this.ReconciliationdetailTransactionBindingSource;
            this.grdTyroOutput.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdTyroOutput.Location = new System.Drawing.Point(0, 0);
            this.grdTyroOutput.MainView = this.gvTyroOutput;
            this.grdTyroOutput.Name = "grdTyroOutput";
            this.grdTyroOutput.Size = new System.Drawing.Size(529, 349);
            this.grdTyroOutput.TabIndex = 4;
            this.grdTyroOutput.UseEmbeddedNavigator = true;
            this.grdTyroOutput.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvTyroOutput });
            // 
            // ReconciliationdetailTransactionBindingSource
            // 
            this.ReconciliationdetailTransactionBindingSource.DataSource = typeof(TelriRa.reconciliationdetailTransaction);
            // 
            // gvTyroOutput
            // 
            this.gvTyroOutput.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.coltransactionlocaldatetime, this.coltyroreference, this.colamount1, this.colcardtype1, this.colmerchantreference, this.colsettlementdate, this.coltype });
            this.gvTyroOutput.GridControl = this.grdTyroOutput;
            this.gvTyroOutput.Name = "gvTyroOutput";
            this.gvTyroOutput.OptionsFind.AlwaysVisible = true;
            this.gvTyroOutput.OptionsSelection.EnableAppearanceFocusedRow = false;
            this.gvTyroOutput.OptionsSelection.MultiSelect = true;
            this.gvTyroOutput.OptionsView.ShowFooter = true;
            // 
            // coltransactionlocaldatetime
            // 
            this.coltransactionlocaldatetime.Caption = "Transaction Date/Time";
            this.coltransactionlocaldatetime.DisplayFormat.FormatString = "G";
            this.coltransactionlocaldatetime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.coltransactionlocaldatetime.FieldName = "transactionlocaldatetime";
            this.coltransactionlocaldatetime.Name = "coltransactionlocaldatetime";
            this.coltransactionlocaldatetime.Visible = true;
            this.coltransactionlocaldatetime.VisibleIndex = 0;
            // 
            // coltyroreference
            // 
            this.coltyroreference.Caption = "Reference Number";
            this.coltyroreference.FieldName = "tyroreference";
            this.coltyroreference.Name = "coltyroreference";
            this.coltyroreference.Visible = true;
            this.coltyroreference.VisibleIndex = 1;
            // 
            // colamount1
            // 
            this.colamount1.Caption = "Amount";
            this.colamount1.DisplayFormat.FormatString = "c2";
            this.colamount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colamount1.FieldName = "amount";
            this.colamount1.Name = "colamount1";
            this.colamount1.Visible = true;
            this.colamount1.VisibleIndex = 2;
            // 
            // colcardtype1
            // 
            this.colcardtype1.Caption = "Card Type";
            this.colcardtype1.FieldName = "cardtype";
            this.colcardtype1.Name = "colcardtype1";
            this.colcardtype1.Visible = true;
            this.colcardtype1.VisibleIndex = 3;
            // 
            // colmerchantreference
            // 
            this.colmerchantreference.Caption = "Merchant Reference";
            this.colmerchantreference.FieldName = "merchantreference";
            this.colmerchantreference.Name = "colmerchantreference";
            this.colmerchantreference.Visible = true;
            this.colmerchantreference.VisibleIndex = 4;
            // 
            // colsettlementdate
            // 
            this.colsettlementdate.Caption = "Settlement Date";
            this.colsettlementdate.FieldName = "settlementdate";
            this.colsettlementdate.Name = "colsettlementdate";
            this.colsettlementdate.Visible = true;
            this.colsettlementdate.VisibleIndex = 5;
            // 
            // coltype
            // 
            this.coltype.Caption = "Transaction Type";
            this.coltype.FieldName = "type";
            this.coltype.Name = "coltype";
            this.coltype.Visible = true;
            this.coltype.VisibleIndex = 6;
            // 
            // EFTDailyReconciliation
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1092, 514);
            this.Controls.Add(this.SplitContainerControl1);
            this.Name = "EFTDailyReconciliation";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "EFT Daily Reconciliation";
            ((System.ComponentModel.ISupportInitialize)this.chkReconciled).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitContainerControl1).EndInit();
            this.SplitContainerControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.ddMerchantID.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkFilter.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitContainerControl2).EndInit();
            this.SplitContainerControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.grdEFTReport).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvEFTReport).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddClient).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ImageCollection1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkGroupSession).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddNotes1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.grdTyroOutput).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ReconciliationdetailTransactionBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvTyroOutput).EndInit();
            this.ResumeLayout(false);

        }
        internal virtual DevExpress.XtraEditors.SplitContainerControl SplitContainerControl1 {
            get {
                return _SplitContainerControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _SplitContainerControl1 = value;
            }
        }
        private DevExpress.XtraEditors.SplitContainerControl _SplitContainerControl1;

        internal virtual DevExpress.XtraEditors.SimpleButton btnCSV {
            get {
                return _btnCSV;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnCSV_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnCSV;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnCSV = value;
                temp = _btnCSV;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnCSV;

        internal virtual DevExpress.XtraEditors.SimpleButton btnGo {
            get {
                return _btnGo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnGo_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnGo;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnGo = value;
                temp = _btnGo;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnGo;

        internal virtual DevExpress.XtraEditors.SimpleButton btnClose {
            get {
                return _btnClose;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnClose_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnClose;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnClose = value;
                temp = _btnClose;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnClose;

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintLeft {
            get {
                return _btnPrintLeft;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnPrint_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnPrintLeft;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnPrintLeft = value;
                temp = _btnPrintLeft;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnPrintLeft;

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview {
            get {
                return _btnPrintPreview;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnPrintPreview_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnPrintPreview;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnPrintPreview = value;
                temp = _btnPrintPreview;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnPrintPreview;

        internal virtual DevExpress.XtraEditors.DateEdit dteFrom {
            get {
                return _dteFrom;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(dteFrom_EditValueChanged);
                DevExpress.XtraEditors.DateEdit temp = _dteFrom;
                if ((temp != null)) {
                    temp.EditValueChanged -= handler;
                }
                _dteFrom = value;
                temp = _dteFrom;
                if ((temp != null)) {
                    temp.EditValueChanged += handler;
                }
            }
        }
        private DevExpress.XtraEditors.DateEdit _dteFrom;

        internal virtual DevExpress.XtraGrid.GridControl grdEFTReport {
            get {
                return _grdEFTReport;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _grdEFTReport = value;
            }
        }
        private DevExpress.XtraGrid.GridControl _grdEFTReport;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvEFTReport {
            get {
                return _gvEFTReport;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler handler = new DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler(this.gvEFTReport_CustomDrawEmptyForeground);
                DevExpress.Utils.LayoutUpgradeEventHandler handler1 = new DevExpress.Utils.LayoutUpgradeEventHandler(this.LayoutControl1_LayoutUpgrade);
                DevExpress.XtraGrid.Views.Base.PrintInitializeEventHandler handler2 = new DevExpress.XtraGrid.Views.Base.PrintInitializeEventHandler(this.gridView1_PrintInitialize);
                DevExpress.XtraGrid.Views.Grid.GridView temp = _gvEFTReport;
                if ((temp != null)) {
                    temp.CustomDrawEmptyForeground -= handler;
                    temp.LayoutUpgrade -= handler1;
                    temp.PrintInitialize -= handler2;
                }
                _gvEFTReport = value;
                temp = _gvEFTReport;
                if ((temp != null)) {
                    temp.CustomDrawEmptyForeground += handler;
                    temp.LayoutUpgrade += handler1;
                    temp.PrintInitialize += handler2;
                }
            }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvEFTReport;

        internal virtual DevExpress.XtraEditors.SimpleButton btnSaveLayout {
            get {
                return _btnSaveLayout;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _btnSaveLayout = value;
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnSaveLayout;

        internal virtual DevExpress.Utils.ImageCollection ImageCollection1 {
            get {
                return _ImageCollection1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _ImageCollection1 = value;
            }
        }
        private DevExpress.Utils.ImageCollection _ImageCollection1;

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 {
            get {
                return _LayoutControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControl1 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 {
            get {
                return _LayoutControlGroup1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlGroup1 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
            get {
                return _LayoutControlItem1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem1 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 {
            get {
                return _LayoutControlItem8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem8 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 {
            get {
                return _LayoutControlItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem3 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 {
            get {
                return _LayoutControlItem5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem5 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 {
            get {
                return _LayoutControlItem7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem7 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 {
            get {
                return _LayoutControlItem4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem4 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 {
            get {
                return _EmptySpaceItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _EmptySpaceItem2 = value;
            }
        }
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkReconciled {
            get {
                return _chkReconciled;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _chkReconciled = value;
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkReconciled;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkGroupSession {
            get {
                return _chkGroupSession;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _chkGroupSession = value;
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkGroupSession;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit ddNotes1 {
            get {
                return _ddNotes1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _ddNotes1 = value;
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit _ddNotes1;

        internal virtual DevExpress.XtraEditors.CheckEdit chkFilter {
            get {
                return _chkFilter;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(chkFilter_CheckedChanged);
                DevExpress.XtraEditors.CheckEdit temp = _chkFilter;
                if ((temp != null)) {
                    temp.CheckedChanged -= handler;
                }
                _chkFilter = value;
                temp = _chkFilter;
                if ((temp != null)) {
                    temp.CheckedChanged += handler;
                }
            }
        }
        private DevExpress.XtraEditors.CheckEdit _chkFilter;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11 {
            get {
                return _LayoutControlItem11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem11 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;

        internal virtual DevExpress.XtraEditors.SimpleButton btnProcess {
            get {
                return _btnProcess;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _btnProcess = value;
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnProcess;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 {
            get {
                return _LayoutControlItem9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem9 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 {
            get {
                return _LayoutControlItem6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem6 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colID {
            get {
                return _colID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTransactionDateTime {
            get {
                return _colTransactionDateTime;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colTransactionDateTime = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colTransactionDateTime;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID {
            get {
                return _colClientGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colClientGUID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colClientGUID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCardType {
            get {
                return _colCardType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colCardType = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colCardType;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colStatus {
            get {
                return _colStatus;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colStatus = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colStatus;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colResult {
            get {
                return _colResult;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colResult = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colResult;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthorisationCode {
            get {
                return _colAuthorisationCode;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colAuthorisationCode = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuthorisationCode;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGLGUID {
            get {
                return _colGLGUID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colGLGUID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colGLGUID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTransactionType {
            get {
                return _colTransactionType;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colTransactionType = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colTransactionType;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReconciled {
            get {
                return _colReconciled;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colReconciled = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colReconciled;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClient {
            get {
                return _ddClient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _ddClient = value;
            }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddClient;

        internal virtual DevExpress.XtraEditors.SimpleButton btnReconcile {
            get {
                return _btnReconcile;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnReconcile_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnReconcile;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnReconcile = value;
                temp = _btnReconcile;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnReconcile;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
            get {
                return _LayoutControlItem2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem2 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual DevExpress.XtraEditors.SplitContainerControl SplitContainerControl2 {
            get {
                return _SplitContainerControl2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _SplitContainerControl2 = value;
            }
        }
        private DevExpress.XtraEditors.SplitContainerControl _SplitContainerControl2;

        internal virtual DevExpress.XtraGrid.GridControl grdTyroOutput {
            get {
                return _grdTyroOutput;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _grdTyroOutput = value;
            }
        }
        private DevExpress.XtraGrid.GridControl _grdTyroOutput;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvTyroOutput {
            get {
                return _gvTyroOutput;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler handler = new DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler(this.gvEFTReport_CustomDrawEmptyForeground);
                DevExpress.XtraGrid.Views.Base.PrintInitializeEventHandler handler1 = new DevExpress.XtraGrid.Views.Base.PrintInitializeEventHandler(this.gridView1_PrintInitialize);
                DevExpress.XtraGrid.Views.Grid.GridView temp = _gvTyroOutput;
                if ((temp != null)) {
                    temp.CustomDrawEmptyForeground -= handler;
                    temp.PrintInitialize -= handler1;
                }
                _gvTyroOutput = value;
                temp = _gvTyroOutput;
                if ((temp != null)) {
                    temp.CustomDrawEmptyForeground += handler;
                    temp.PrintInitialize += handler1;
                }
            }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvTyroOutput;

        internal virtual DevExpress.XtraEditors.ImageComboBoxEdit ddMerchantID {
            get {
                return _ddMerchantID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _ddMerchantID = value;
            }
        }
        private DevExpress.XtraEditors.ImageComboBoxEdit _ddMerchantID;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 {
            get {
                return _LayoutControlItem10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem10 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colMerchantID {
            get {
                return _colMerchantID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colMerchantID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colMerchantID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTerminalID {
            get {
                return _colTerminalID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colTerminalID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colTerminalID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferenceNumber {
            get {
                return _colReferenceNumber;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colReferenceNumber = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colReferenceNumber;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAmount {
            get {
                return _colAmount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colAmount = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAmount;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGLAmount {
            get {
                return _colGLAmount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colGLAmount = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colGLAmount;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitionerID {
            get {
                return _colPractitionerID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colPractitionerID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colPractitionerID;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLocationID {
            get {
                return _colLocationID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colLocationID = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colLocationID;

        internal virtual System.Windows.Forms.BindingSource ReconciliationdetailTransactionBindingSource {
            get {
                return _ReconciliationdetailTransactionBindingSource;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _ReconciliationdetailTransactionBindingSource = value;
            }
        }
        private System.Windows.Forms.BindingSource _ReconciliationdetailTransactionBindingSource;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colamount1 {
            get {
                return _colamount1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colamount1 = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colamount1;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colcardtype1 {
            get {
                return _colcardtype1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colcardtype1 = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colcardtype1;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colmerchantreference {
            get {
                return _colmerchantreference;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colmerchantreference = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colmerchantreference;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colsettlementdate {
            get {
                return _colsettlementdate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _colsettlementdate = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colsettlementdate;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn coltransactionlocaldatetime {
            get {
                return _coltransactionlocaldatetime;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _coltransactionlocaldatetime = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _coltransactionlocaldatetime;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn coltype {
            get {
                return _coltype;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _coltype = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _coltype;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn coltyroreference {
            get {
                return _coltyroreference;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _coltyroreference = value;
            }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _coltyroreference;

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintRight {
            get {
                return _btnPrintRight;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                System.EventHandler handler = new System.EventHandler(btnPrintRight_Click);
                DevExpress.XtraEditors.SimpleButton temp = _btnPrintRight;
                if ((temp != null)) {
                    temp.Click -= handler;
                }
                _btnPrintRight = value;
                temp = _btnPrintRight;
                if ((temp != null)) {
                    temp.Click += handler;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnPrintRight;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12 {
            get {
                return _LayoutControlItem12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _LayoutControlItem12 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;
    }
}
