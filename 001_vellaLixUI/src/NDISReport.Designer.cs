namespace vellaLix.UI {
    partial class NDISReport {
        
        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            try {
                if (disposing && components != null) {
                    components.Dispose();
                }
            }
            finally {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;

        [System.Runtime.CompilerServices.AccessedThroughProperty("SplitContainerControl1")]
        private DevExpress.XtraEditors.SplitContainerControl _SplitContainerControl1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnCSV")]
        private DevExpress.XtraEditors.SimpleButton _btnCSV;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnGo")]
        private DevExpress.XtraEditors.SimpleButton _btnGo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnClose")]
        private DevExpress.XtraEditors.SimpleButton _btnClose;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnPrint")]
        private DevExpress.XtraEditors.SimpleButton _btnPrint;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnPrintPreview")]
        private DevExpress.XtraEditors.SimpleButton _btnPrintPreview;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dteTo")]
        private DevExpress.XtraEditors.DateEdit _dteTo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dteFrom")]
        private DevExpress.XtraEditors.DateEdit _dteFrom;
        [System.Runtime.CompilerServices.AccessedThroughProperty("grdNDISReport")]
        private DevExpress.XtraGrid.GridControl _grdNDISReport;
        [System.Runtime.CompilerServices.AccessedThroughProperty("gvNDISReport")]
        private DevExpress.XtraGrid.Views.Grid.GridView _gvNDISReport;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnSaveLayout")]
        private DevExpress.XtraEditors.SimpleButton _btnSaveLayout;
        [System.Runtime.CompilerServices.AccessedThroughProperty("ImageCollection1")]
        private DevExpress.Utils.ImageCollection _ImageCollection1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControl1")]
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlGroup1")]
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem1")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem2")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem8")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem3")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem5")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem7")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem4")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("chkCancelled")]
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkCancelled;
        [System.Runtime.CompilerServices.AccessedThroughProperty("chkGroupSession")]
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkGroupSession;
        [System.Runtime.CompilerServices.AccessedThroughProperty("ddNotes1")]
        private DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit _ddNotes1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("chkFilter")]
        private DevExpress.XtraEditors.CheckEdit _chkFilter;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem11")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colLastName")]
        private DevExpress.XtraGrid.Columns.GridColumn _colLastName;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colFirstName")]
        private DevExpress.XtraGrid.Columns.GridColumn _colFirstName;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colPractitioner")]
        private DevExpress.XtraGrid.Columns.GridColumn _colPractitioner;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colRegNumber")]
        private DevExpress.XtraGrid.Columns.GridColumn _colRegNumber;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colNDISNumber")]
        private DevExpress.XtraGrid.Columns.GridColumn _colNDISNumber;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colFrom")]
        private DevExpress.XtraGrid.Columns.GridColumn _colFrom;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colTo")]
        private DevExpress.XtraGrid.Columns.GridColumn _colTo;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colSupportNumber")]
        private DevExpress.XtraGrid.Columns.GridColumn _colSupportNumber;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colClaimRef")]
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimRef;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colQuantity")]
        private DevExpress.XtraGrid.Columns.GridColumn _colQuantity;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colHours")]
        private DevExpress.XtraGrid.Columns.GridColumn _colHours;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colUnitPrice")]
        private DevExpress.XtraGrid.Columns.GridColumn _colUnitPrice;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colAuthorisedBy")]
        private DevExpress.XtraGrid.Columns.GridColumn _colAuthorisedBy;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colParticipantApproved")]
        private DevExpress.XtraGrid.Columns.GridColumn _colParticipantApproved;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colInKindFundingProgram")]
        private DevExpress.XtraGrid.Columns.GridColumn _colInKindFundingProgram;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colItemDescription")]
        private DevExpress.XtraGrid.Columns.GridColumn _colItemDescription;
        [System.Runtime.CompilerServices.AccessedThroughProperty("colGSTCode")]
        private DevExpress.XtraGrid.Columns.GridColumn _colGSTCode;
        [System.Runtime.CompilerServices.AccessedThroughProperty("btnProcess")]
        private DevExpress.XtraEditors.SimpleButton _btnProcess;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem9")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem6")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        [System.Runtime.CompilerServices.AccessedThroughProperty("dd3rdParty")]
        private DevExpress.XtraEditors.LookUpEdit _dd3rdParty;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem10")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LabelControl1")]
        private DevExpress.XtraEditors.LabelControl _LabelControl1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("LayoutControlItem12")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;
        [System.Runtime.CompilerServices.AccessedThroughProperty("BehaviorManager1")]
        private DevExpress.Utils.Behaviors.BehaviorManager _BehaviorManager1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("EmptySpaceItem4")]
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem4;
        [System.Runtime.CompilerServices.AccessedThroughProperty("EmptySpaceItem1")]
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        [System.Runtime.CompilerServices.AccessedThroughProperty("EmptySpaceItem2")]
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(NDISReport));
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.XtraGrid.GridFormatRule gridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleExpression formatConditionRuleExpression1 = new DevExpress.XtraEditors.FormatConditionRuleExpression();
            this.colSupportNumber = new DevExpress.XtraGrid.Columns.GridColumn();
            this.SplitContainerControl1 = new DevExpress.XtraEditors.SplitContainerControl();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.dd3rdParty = new DevExpress.XtraEditors.LookUpEdit();
            this.btnProcess = new DevExpress.XtraEditors.SimpleButton();
            this.chkFilter = new DevExpress.XtraEditors.CheckEdit();
            this.dteFrom = new DevExpress.XtraEditors.DateEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnCSV = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
            this.dteTo = new DevExpress.XtraEditors.DateEdit();
            this.btnSaveLayout = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            this.btnGo = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.grdNDISReport = new DevExpress.XtraGrid.GridControl();
            this.gvNDISReport = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colLastName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFirstName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPractitioner = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRegNumber = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNDISNumber = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFrom = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colTo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClaimRef = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colQuantity = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colHours = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colUnitPrice = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colGSTCode = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuthorisedBy = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colParticipantApproved = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colInKindFundingProgram = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ImageCollection1 = new DevExpress.Utils.ImageCollection(this.components);
            this.chkCancelled = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.chkGroupSession = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.ddNotes1 = new DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            this.BehaviorManager1 = new DevExpress.Utils.Behaviors.BehaviorManager(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.SplitContainerControl1)).BeginInit();
            this.SplitContainerControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dd3rdParty.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdNDISReport)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvNDISReport)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCancelled)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkGroupSession)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddNotes1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.BehaviorManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // colSupportNumber
            // 
            this.colSupportNumber.Caption = "SupportNumber";
            this.colSupportNumber.FieldName = "SupportNumber";
            this.colSupportNumber.Name = "colSupportNumber";
            this.colSupportNumber.Visible = true;
            this.colSupportNumber.VisibleIndex = 8;
            // 
            // SplitContainerControl1
            // 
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
            this.SplitContainerControl1.Panel2.Controls.Add(this.grdNDISReport);
            this.SplitContainerControl1.Panel2.Text = "Panel2";
            this.SplitContainerControl1.Size = new System.Drawing.Size(1094, 518);
            this.SplitContainerControl1.SplitterPosition = 164;
            this.SplitContainerControl1.TabIndex = 2;
            this.SplitContainerControl1.Text = "SplitContainerControl1";
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.AllowCustomization = false;
            this.LayoutControl1.Controls.Add(this.LabelControl1);
            this.LayoutControl1.Controls.Add(this.dd3rdParty);
            this.LayoutControl1.Controls.Add(this.btnProcess);
            this.LayoutControl1.Controls.Add(this.chkFilter);
            this.LayoutControl1.Controls.Add(this.dteFrom);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Controls.Add(this.btnCSV);
            this.LayoutControl1.Controls.Add(this.btnPrint);
            this.LayoutControl1.Controls.Add(this.dteTo);
            this.LayoutControl1.Controls.Add(this.btnSaveLayout);
            this.LayoutControl1.Controls.Add(this.btnPrintPreview);
            this.LayoutControl1.Controls.Add(this.btnGo);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem4});
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1181, 193, 450, 400);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(1094, 164);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // LabelControl1
            // 
            this.LabelControl1.AllowHtmlString = true;
            this.LabelControl1.Appearance.Options.UseTextOptions = true;
            this.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
            this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl1.Location = new System.Drawing.Point(12, 90);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(470, 65);
            this.LabelControl1.StyleController = this.LayoutControl1;
            this.LabelControl1.TabIndex = 11;
            this.LabelControl1.Text = resources.GetString("LabelControl1.Text");
            // 
            // dd3rdParty
            // 
            this.dd3rdParty.Location = new System.Drawing.Point(119, 64);
            this.dd3rdParty.Name = "dd3rdParty";
            this.dd3rdParty.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dd3rdParty.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Last/First Name"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "First/Last Name")});
            this.dd3rdParty.Size = new System.Drawing.Size(263, 20);
            this.dd3rdParty.StyleController = this.LayoutControl1;
            this.dd3rdParty.TabIndex = 10;
            // 
            // btnProcess
            // 
            this.btnProcess.Location = new System.Drawing.Point(919, 38);
            this.btnProcess.Name = "btnProcess";
            this.btnProcess.Size = new System.Drawing.Size(76, 22);
            this.btnProcess.StyleController = this.LayoutControl1;
            this.btnProcess.TabIndex = 9;
            this.btnProcess.Text = "Process";
            // 
            // chkFilter
            // 
            this.chkFilter.Location = new System.Drawing.Point(919, 90);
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
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ((System.Drawing.Image)(resources.GetObject("dteFrom.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "", null, null, true)});
            this.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteFrom.Size = new System.Drawing.Size(265, 22);
            this.dteFrom.StyleController = this.LayoutControl1;
            this.dteFrom.TabIndex = 0;
            // 
            // btnClose
            // 
            this.btnClose.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnClose.Location = new System.Drawing.Point(999, 38);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(66, 22);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 7;
            this.btnClose.Text = "Close";
            // 
            // btnCSV
            // 
            this.btnCSV.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnCSV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft;
            this.btnCSV.Location = new System.Drawing.Point(919, 64);
            this.btnCSV.Name = "btnCSV";
            this.btnCSV.Size = new System.Drawing.Size(146, 22);
            this.btnCSV.StyleController = this.LayoutControl1;
            this.btnCSV.TabIndex = 6;
            this.btnCSV.Text = "Export to CSV";
            // 
            // btnPrint
            // 
            this.btnPrint.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnPrint.Location = new System.Drawing.Point(999, 12);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(66, 22);
            this.btnPrint.StyleController = this.LayoutControl1;
            this.btnPrint.TabIndex = 4;
            this.btnPrint.Text = "Print";
            // 
            // dteTo
            // 
            this.dteTo.EditValue = null;
            this.dteTo.Location = new System.Drawing.Point(117, 38);
            this.dteTo.Name = "dteTo";
            this.dteTo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ((System.Drawing.Image)(resources.GetObject("dteTo.Properties.Buttons"))), new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject2, "", null, null, true)});
            this.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteTo.Size = new System.Drawing.Size(265, 22);
            this.dteTo.StyleController = this.LayoutControl1;
            this.dteTo.TabIndex = 5;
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
            this.btnPrintPreview.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnPrintPreview.Location = new System.Drawing.Point(919, 12);
            this.btnPrintPreview.Name = "btnPrintPreview";
            this.btnPrintPreview.Size = new System.Drawing.Size(76, 22);
            this.btnPrintPreview.StyleController = this.LayoutControl1;
            this.btnPrintPreview.TabIndex = 3;
            this.btnPrintPreview.Text = "Preview";
            // 
            // btnGo
            // 
            this.btnGo.Location = new System.Drawing.Point(386, 12);
            this.btnGo.Name = "btnGo";
            this.btnGo.Size = new System.Drawing.Size(96, 22);
            this.btnGo.StyleController = this.LayoutControl1;
            this.btnGo.TabIndex = 2;
            this.btnGo.Text = "Get data";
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
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem1,
            this.LayoutControlItem2,
            this.LayoutControlItem8,
            this.LayoutControlItem5,
            this.LayoutControlItem7,
            this.LayoutControlItem11,
            this.LayoutControlItem3,
            this.LayoutControlItem9,
            this.LayoutControlItem6,
            this.LayoutControlItem10,
            this.LayoutControlItem12,
            this.EmptySpaceItem4,
            this.EmptySpaceItem1,
            this.EmptySpaceItem2});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(1077, 167);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.dteFrom;
            this.LayoutControlItem1.CustomizationFormText = "From...";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(374, 26);
            this.LayoutControlItem1.Text = "Invoices From...";
            this.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(100, 20);
            this.LayoutControlItem1.TextToControlDistance = 5;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.dteTo;
            this.LayoutControlItem2.CustomizationFormText = "To...";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(374, 26);
            this.LayoutControlItem2.Text = "Invoices To ...";
            this.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(100, 20);
            this.LayoutControlItem2.TextToControlDistance = 5;
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.btnClose;
            this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
            this.LayoutControlItem8.Location = new System.Drawing.Point(987, 26);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(70, 26);
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnPrintPreview;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(907, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(80, 26);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnPrint;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(987, 0);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(70, 26);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem11
            // 
            this.LayoutControlItem11.Control = this.chkFilter;
            this.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            this.LayoutControlItem11.Location = new System.Drawing.Point(907, 78);
            this.LayoutControlItem11.MaxSize = new System.Drawing.Size(150, 23);
            this.LayoutControlItem11.MinSize = new System.Drawing.Size(150, 23);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.Size = new System.Drawing.Size(150, 69);
            this.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem11.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnGo;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(374, 0);
            this.LayoutControlItem3.MaxSize = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(100, 26);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.btnProcess;
            this.LayoutControlItem9.Location = new System.Drawing.Point(907, 26);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(80, 26);
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnCSV;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(907, 52);
            this.LayoutControlItem6.MinSize = new System.Drawing.Size(80, 26);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(150, 26);
            this.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            this.LayoutControlItem10.Control = this.dd3rdParty;
            this.LayoutControlItem10.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlItem10.Name = "LayoutControlItem10";
            this.LayoutControlItem10.Size = new System.Drawing.Size(374, 26);
            this.LayoutControlItem10.Text = "Third Party Biller";
            this.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(102, 13);
            this.LayoutControlItem10.TextToControlDistance = 5;
            // 
            // LayoutControlItem12
            // 
            this.LayoutControlItem12.Control = this.LabelControl1;
            this.LayoutControlItem12.HighlightFocusedItem = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlItem12.Location = new System.Drawing.Point(0, 78);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.Size = new System.Drawing.Size(474, 69);
            this.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem12.TextToControlDistance = 0;
            this.LayoutControlItem12.TextVisible = false;
            // 
            // EmptySpaceItem4
            // 
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.Location = new System.Drawing.Point(374, 26);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.Size = new System.Drawing.Size(533, 52);
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new System.Drawing.Point(474, 0);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(433, 26);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.Location = new System.Drawing.Point(474, 78);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(433, 69);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // grdNDISReport
            // 
            this.grdNDISReport.DataMember = "Appointments";
            this.grdNDISReport.Dock = System.Windows.Forms.DockStyle.Fill;
            this.grdNDISReport.EmbeddedNavigator.Buttons.Append.Visible = false;
            this.grdNDISReport.Location = new System.Drawing.Point(0, 0);
            this.grdNDISReport.MainView = this.gvNDISReport;
            this.grdNDISReport.Name = "grdNDISReport";
            this.grdNDISReport.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.chkCancelled,
            this.chkGroupSession,
            this.ddNotes1});
            this.grdNDISReport.Size = new System.Drawing.Size(1094, 349);
            this.grdNDISReport.TabIndex = 0;
            this.grdNDISReport.UseEmbeddedNavigator = true;
            this.grdNDISReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvNDISReport});
            // 
            // gvNDISReport
            // 
            this.gvNDISReport.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colLastName,
            this.colFirstName,
            this.colPractitioner,
            this.colItemDescription,
            this.colRegNumber,
            this.colNDISNumber,
            this.colFrom,
            this.colTo,
            this.colSupportNumber,
            this.colClaimRef,
            this.colQuantity,
            this.colHours,
            this.colUnitPrice,
            this.colGSTCode,
            this.colAuthorisedBy,
            this.colParticipantApproved,
            this.colInKindFundingProgram});
            this.gvNDISReport.CustomizationFormBounds = new System.Drawing.Rectangle(1712, 426, 208, 189);
            gridFormatRule1.ApplyToRow = true;
            gridFormatRule1.Column = this.colSupportNumber;
            gridFormatRule1.Name = "Format0";
            formatConditionRuleExpression1.Expression = "[SupportNumber] Like \'%Travel\'";
            formatConditionRuleExpression1.PredefinedName = "Green Fill, Green Text";
            gridFormatRule1.Rule = formatConditionRuleExpression1;
            this.gvNDISReport.FormatRules.Add(gridFormatRule1);
            this.gvNDISReport.GridControl = this.grdNDISReport;
            this.gvNDISReport.GroupSummary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
            new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "NDISNumber", null, "Count: {0}")});
            this.gvNDISReport.Images = this.ImageCollection1;
            this.gvNDISReport.Name = "gvNDISReport";
            this.gvNDISReport.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True;
            this.gvNDISReport.OptionsLayout.LayoutVersion = "5.6";
            this.gvNDISReport.OptionsPrint.ExpandAllGroups = false;
            this.gvNDISReport.OptionsSelection.MultiSelect = true;
            this.gvNDISReport.OptionsView.EnableAppearanceEvenRow = true;
            this.gvNDISReport.OptionsView.EnableAppearanceOddRow = true;
            this.gvNDISReport.OptionsView.RowAutoHeight = true;
            this.gvNDISReport.OptionsView.ShowAutoFilterRow = true;
            this.gvNDISReport.OptionsView.ShowFooter = true;
            this.gvNDISReport.ViewCaption = "Appointment Summary Report";
            // 
            // colLastName
            // 
            this.colLastName.Caption = "Remove Column - ClientLastName";
            this.colLastName.FieldName = "Remove Column - ClientLastName";
            this.colLastName.Name = "colLastName";
            this.colLastName.Visible = true;
            this.colLastName.VisibleIndex = 0;
            // 
            // colFirstName
            // 
            this.colFirstName.Caption = "Remove Column - ClientFirstName";
            this.colFirstName.FieldName = "Remove Column - ClientFirstName";
            this.colFirstName.Name = "colFirstName";
            this.colFirstName.Visible = true;
            this.colFirstName.VisibleIndex = 1;
            // 
            // colPractitioner
            // 
            this.colPractitioner.Caption = "Remove Column - PractitionerFullName";
            this.colPractitioner.FieldName = "Remove Column - PractitionerFullName";
            this.colPractitioner.Name = "colPractitioner";
            this.colPractitioner.Visible = true;
            this.colPractitioner.VisibleIndex = 2;
            // 
            // colItemDescription
            // 
            this.colItemDescription.Caption = "Remove Column - Item Description";
            this.colItemDescription.FieldName = "Remove Column - Item Description";
            this.colItemDescription.Name = "colItemDescription";
            this.colItemDescription.Visible = true;
            this.colItemDescription.VisibleIndex = 3;
            // 
            // colRegNumber
            // 
            this.colRegNumber.Caption = "RegistrationNumber";
            this.colRegNumber.FieldName = "RegistrationNumber";
            this.colRegNumber.Name = "colRegNumber";
            this.colRegNumber.Visible = true;
            this.colRegNumber.VisibleIndex = 4;
            // 
            // colNDISNumber
            // 
            this.colNDISNumber.Caption = "NDISNumber";
            this.colNDISNumber.FieldName = "NDISNumber";
            this.colNDISNumber.Name = "colNDISNumber";
            this.colNDISNumber.Visible = true;
            this.colNDISNumber.VisibleIndex = 5;
            // 
            // colFrom
            // 
            this.colFrom.Caption = "SupportsDeliveredFrom";
            this.colFrom.FieldName = "SupportsDeliveredFrom";
            this.colFrom.Name = "colFrom";
            this.colFrom.Visible = true;
            this.colFrom.VisibleIndex = 6;
            // 
            // colTo
            // 
            this.colTo.Caption = "SupportsDeliveredTo";
            this.colTo.FieldName = "SupportsDeliveredTo";
            this.colTo.Name = "colTo";
            this.colTo.Visible = true;
            this.colTo.VisibleIndex = 7;
            // 
            // colClaimRef
            // 
            this.colClaimRef.Caption = "ClaimReference";
            this.colClaimRef.FieldName = "ClaimReference";
            this.colClaimRef.Name = "colClaimRef";
            this.colClaimRef.Visible = true;
            this.colClaimRef.VisibleIndex = 9;
            // 
            // colQuantity
            // 
            this.colQuantity.Caption = "Quantity";
            this.colQuantity.FieldName = "Quantity";
            this.colQuantity.Name = "colQuantity";
            this.colQuantity.Visible = true;
            this.colQuantity.VisibleIndex = 10;
            // 
            // colHours
            // 
            this.colHours.Caption = "Hours";
            this.colHours.FieldName = "Hours";
            this.colHours.Name = "colHours";
            this.colHours.Visible = true;
            this.colHours.VisibleIndex = 11;
            // 
            // colUnitPrice
            // 
            this.colUnitPrice.Caption = "UnitPrice";
            this.colUnitPrice.FieldName = "UnitPrice";
            this.colUnitPrice.Name = "colUnitPrice";
            this.colUnitPrice.Visible = true;
            this.colUnitPrice.VisibleIndex = 12;
            // 
            // colGSTCode
            // 
            this.colGSTCode.Caption = "GSTCode";
            this.colGSTCode.FieldName = "GSTCode";
            this.colGSTCode.Name = "colGSTCode";
            this.colGSTCode.Visible = true;
            this.colGSTCode.VisibleIndex = 13;
            // 
            // colAuthorisedBy
            // 
            this.colAuthorisedBy.Caption = "AuthorisedBy";
            this.colAuthorisedBy.FieldName = "AuthorisedBy";
            this.colAuthorisedBy.Name = "colAuthorisedBy";
            this.colAuthorisedBy.Visible = true;
            this.colAuthorisedBy.VisibleIndex = 14;
            // 
            // colParticipantApproved
            // 
            this.colParticipantApproved.Caption = "ParticipantApproved";
            this.colParticipantApproved.FieldName = "ParticipantApproved";
            this.colParticipantApproved.Name = "colParticipantApproved";
            this.colParticipantApproved.Visible = true;
            this.colParticipantApproved.VisibleIndex = 15;
            // 
            // colInKindFundingProgram
            // 
            this.colInKindFundingProgram.Caption = "InKindFundingProgram";
            this.colInKindFundingProgram.FieldName = "InKindFundingProgram";
            this.colInKindFundingProgram.Name = "colInKindFundingProgram";
            this.colInKindFundingProgram.Visible = true;
            this.colInKindFundingProgram.VisibleIndex = 16;
            // 
            // ImageCollection1
            // 
            this.ImageCollection1.ImageStream = ((DevExpress.Utils.ImageCollectionStreamer)(resources.GetObject("ImageCollection1.ImageStream")));
            // 
            // chkCancelled
            // 
            this.chkCancelled.AutoHeight = false;
            this.chkCancelled.Caption = "Check";
            this.chkCancelled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value;
            this.chkCancelled.Name = "chkCancelled";
            // 
            // chkGroupSession
            // 
            this.chkGroupSession.AutoHeight = false;
            this.chkGroupSession.Caption = "Check";
            this.chkGroupSession.Name = "chkGroupSession";
            this.chkGroupSession.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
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
            // NDISReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0F, 13.0F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1094, 518);
            this.Controls.Add(this.SplitContainerControl1);
            this.Name = "NDISReport";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "NDIS Export/Report";
            ((System.ComponentModel.ISupportInitialize)(this.SplitContainerControl1)).EndInit();
            this.SplitContainerControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dd3rdParty.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteFrom.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteTo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdNDISReport)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvNDISReport)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCancelled)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkGroupSession)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddNotes1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.BehaviorManager1)).EndInit();
            this.ResumeLayout(false);

        }

        internal virtual DevExpress.XtraEditors.SplitContainerControl SplitContainerControl1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._SplitContainerControl1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._SplitContainerControl1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnCSV
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnCSV;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnCSV_Click);
                if (this._btnCSV != null)
                {
                    this._btnCSV.Click -= value_ClickEventHandler;
                }

                this._btnCSV = value;
                if (this._btnCSV != null)
                {
                    this._btnCSV.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnGo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnGo_Click);
                if (this._btnGo != null)
                {
                    this._btnGo.Click -= value_ClickEventHandler;
                }

                this._btnGo = value;
                if (this._btnGo != null)
                {
                    this._btnGo.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnClose
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnClose;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnClose_Click);
                if (this._btnClose != null)
                {
                    this._btnClose.Click -= value_ClickEventHandler;
                }

                this._btnClose = value;
                if (this._btnClose != null)
                {
                    this._btnClose.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrint
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnPrint;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnPrint_Click);
                if (this._btnPrint != null)
                {
                    this._btnPrint.Click -= value_ClickEventHandler;
                }

                this._btnPrint = value;
                if (this._btnPrint != null)
                {
                    this._btnPrint.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnPrintPreview;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnPrintPreview_Click);
                if (this._btnPrintPreview != null)
                {
                    this._btnPrintPreview.Click -= value_ClickEventHandler;
                }

                this._btnPrintPreview = value;
                if (this._btnPrintPreview != null)
                {
                    this._btnPrintPreview.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.DateEdit dteTo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._dteTo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._dteTo = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DateEdit dteFrom
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._dteFrom;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._dteFrom = value;
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdNDISReport
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._grdNDISReport;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._grdNDISReport = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvNDISReport
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._gvNDISReport;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler value_CustomDrawEmptyForegroundEventHandler = new DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler(this.gvNDISReport_CustomDrawEmptyForeground);
                DevExpress.Utils.LayoutUpgradeEventHandler value_LayoutUpgradeEventHandler = new DevExpress.Utils.LayoutUpgradeEventHandler(this.LayoutControl1_LayoutUpgrade);
                if (this._gvNDISReport != null)
                {
                    this._gvNDISReport.CustomDrawEmptyForeground -= value_CustomDrawEmptyForegroundEventHandler;
                    this._gvNDISReport.LayoutUpgrade -= value_LayoutUpgradeEventHandler;
                }

                this._gvNDISReport = value;
                if (this._gvNDISReport != null)
                {
                    this._gvNDISReport.CustomDrawEmptyForeground += value_CustomDrawEmptyForegroundEventHandler;
                    this._gvNDISReport.LayoutUpgrade += value_LayoutUpgradeEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnSaveLayout
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnSaveLayout;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._btnSaveLayout = value;
            }
        }

        internal virtual DevExpress.Utils.ImageCollection ImageCollection1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._ImageCollection1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._ImageCollection1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControl1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControl1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlGroup1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem8;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem8 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem5;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem5 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem7;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem7 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem4 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkCancelled
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._chkCancelled;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._chkCancelled = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkGroupSession
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._chkGroupSession;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._chkGroupSession = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit ddNotes1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._ddNotes1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._ddNotes1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.CheckEdit chkFilter
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._chkFilter;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_CheckedChanged = new System.EventHandler(this.chkFilter_CheckedChanged);
                if (this._chkFilter != null)
                {
                    this._chkFilter.CheckedChanged -= value_CheckedChanged;
                }

                this._chkFilter = value;
                if (this._chkFilter != null)
                {
                    this._chkFilter.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem11;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem11 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLastName
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colLastName;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colLastName = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colFirstName
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colFirstName;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colFirstName = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitioner
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colPractitioner;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colPractitioner = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRegNumber
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colRegNumber;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colRegNumber = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colNDISNumber
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colNDISNumber;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colNDISNumber = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colFrom
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colFrom;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colFrom = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colTo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colTo = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSupportNumber
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colSupportNumber;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colSupportNumber = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimRef
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colClaimRef;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colClaimRef = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colQuantity
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colQuantity;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colQuantity = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHours
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colHours;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colHours = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUnitPrice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colUnitPrice;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colUnitPrice = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthorisedBy
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colAuthorisedBy;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colAuthorisedBy = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colParticipantApproved
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colParticipantApproved;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colParticipantApproved = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInKindFundingProgram
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colInKindFundingProgram;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colInKindFundingProgram = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemDescription
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colItemDescription;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colItemDescription = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGSTCode
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._colGSTCode;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._colGSTCode = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnProcess
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._btnProcess;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_ClickEventHandler = new System.EventHandler(this.btnProcess_Click);
                if (this._btnProcess != null)
                {
                    this._btnProcess.Click -= value_ClickEventHandler;
                }

                this._btnProcess = value;
                if (this._btnProcess != null)
                {
                    this._btnProcess.Click += value_ClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem9;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem9 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem6;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem6 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.LookUpEdit dd3rdParty
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._dd3rdParty;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._dd3rdParty = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem10;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem10 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.LabelControl LabelControl1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LabelControl1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.HyperlinkClickEventHandler value_HyperlinkClickEventHandler = new DevExpress.Utils.HyperlinkClickEventHandler(this.LabelControl1_HyperlinkClick);
                if (this._LabelControl1 != null)
                {
                    this._LabelControl1.HyperlinkClick -= value_HyperlinkClickEventHandler;
                }

                this._LabelControl1 = value;
                if (this._LabelControl1 != null)
                {
                    this._LabelControl1.HyperlinkClick += value_HyperlinkClickEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._LayoutControlItem12;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._LayoutControlItem12 = value;
            }
        }

        internal virtual DevExpress.Utils.Behaviors.BehaviorManager BehaviorManager1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._BehaviorManager1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._BehaviorManager1 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._EmptySpaceItem4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._EmptySpaceItem4 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._EmptySpaceItem1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._EmptySpaceItem1 = value;
            }
        }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return this._EmptySpaceItem2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._EmptySpaceItem2 = value;
            }
        }
    }
}
