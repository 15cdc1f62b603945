namespace vellaLix.UI
{
	using System;
	using System.Diagnostics;
	using System.Drawing;
	using System.Windows.Forms;
	using DevExpress.XtraEditors;
	using DevExpress.XtraEditors.Controls;
	using DevExpress.XtraEditors.Repository;
	using DevExpress.XtraGrid;
	using DevExpress.XtraGrid.Columns;
	using DevExpress.XtraGrid.Views.Grid;
	using DevExpress.XtraLayout;
	using Microsoft.VisualBasic.CompilerServices;

	[DesignerGenerated()]
	public partial class ClientAccessReport : XtraForm
	{
		System.ComponentModel.IContainer components;
		
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();

			DevExpress.XtraGrid.GridFormatRule gridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.XtraGrid.GridFormatRule gridFormatRule2 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue2 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			this.colManualUpdate = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colPrimaryPractitioner = new DevExpress.XtraGrid.Columns.GridColumn();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.btnExcel = new DevExpress.XtraEditors.SimpleButton();
			this.btnExcel.Click += new System.EventHandler(this.btnExcel_Click);
			this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
			this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
			this.btnApply = new DevExpress.XtraEditors.SimpleButton();
			this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
			this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
			this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
			this.btnOK = new DevExpress.XtraEditors.SimpleButton();
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			this.ddPractitioner = new DevExpress.XtraEditors.LookUpEdit();
			this.ddPractitioner.EditValueChanged += new System.EventHandler(this.ddPractitioner_EditValueChanged);
			this.grdClientAccess = new DevExpress.XtraGrid.GridControl();
			this.xpcClientAccess = new DevExpress.Xpo.XPCollection(this.components);
			this.gvClientAccess = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.gvClientAccess.CellValueChanged += new DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler(this.gvClientAccess_CellValueChanged);
			this.colClientAccessGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colClient = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colClientKey = new DevExpress.XtraGrid.Columns.GridColumn();
			this.ddClient = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.colUser = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colUserKey = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colConsultations = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colHistory = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colDemographics = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colDocuments = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colEditClient = new DevExpress.XtraGrid.Columns.GridColumn();
			this.btnClientEdit = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
			this.btnClientEdit.Click += new System.EventHandler(this.btnClientEdit_Click);
			this.lnkEditClient = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lblRole = new DevExpress.XtraEditors.LabelControl();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.ddPractitioner.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdClientAccess).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.xpcClientAccess).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvClientAccess).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ddClient).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.btnClientEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lnkEditClient).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
			this.SuspendLayout();
			//
			//colManualUpdate
			//
			this.colManualUpdate.FieldName = "ManualUpdate";
			this.colManualUpdate.Name = "colManualUpdate";
			this.colManualUpdate.OptionsColumn.AllowEdit = false;
			this.colManualUpdate.OptionsColumn.ReadOnly = true;
			this.colManualUpdate.Visible = true;
			this.colManualUpdate.VisibleIndex = 6;
			//
			//colPrimaryPractitioner
			//
			this.colPrimaryPractitioner.FieldName = "PrimaryPractitioner";
			this.colPrimaryPractitioner.Name = "colPrimaryPractitioner";
			this.colPrimaryPractitioner.OptionsColumn.AllowEdit = false;
			this.colPrimaryPractitioner.OptionsColumn.ReadOnly = true;
			this.colPrimaryPractitioner.Visible = true;
			this.colPrimaryPractitioner.VisibleIndex = 1;
			//
			//LayoutControl1
			//
			this.LayoutControl1.Controls.Add(this.lblRole);
			this.LayoutControl1.Controls.Add(this.btnExcel);
			this.LayoutControl1.Controls.Add(this.btnPrint);
			this.LayoutControl1.Controls.Add(this.btnApply);
			this.LayoutControl1.Controls.Add(this.btnCancel);
			this.LayoutControl1.Controls.Add(this.btnOK);
			this.LayoutControl1.Controls.Add(this.ddPractitioner);
			this.LayoutControl1.Controls.Add(this.grdClientAccess);
			this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(1024, 537);
			this.LayoutControl1.TabIndex = 0;
			this.LayoutControl1.Text = "LayoutControl1";
			//
			//btnExcel
			//
			this.btnExcel.Image = global::vellaLix.UI.My.Resources.Resources.excel16;
			this.btnExcel.Location = new System.Drawing.Point(139, 503);
			this.btnExcel.Name = "btnExcel";
			this.btnExcel.Size = new System.Drawing.Size(125, 22);
			this.btnExcel.StyleController = this.LayoutControl1;
			this.btnExcel.TabIndex = 11;
			this.btnExcel.Text = "Export to Excel";
			//
			//btnPrint
			//
			this.btnPrint.Image = global::vellaLix.UI.My.Resources.Resources.printer_16;
			this.btnPrint.Location = new System.Drawing.Point(12, 503);
			this.btnPrint.Name = "btnPrint";
			this.btnPrint.Size = new System.Drawing.Size(123, 22);
			this.btnPrint.StyleController = this.LayoutControl1;
			this.btnPrint.TabIndex = 10;
			this.btnPrint.Text = "Print Preview...";
			//
			//btnApply
			//
			this.btnApply.Location = new System.Drawing.Point(933, 503);
			this.btnApply.Name = "btnApply";
			this.btnApply.Size = new System.Drawing.Size(79, 22);
			this.btnApply.StyleController = this.LayoutControl1;
			this.btnApply.TabIndex = 8;
			this.btnApply.Text = "Apply changes";
			//
			//btnCancel
			//
			this.btnCancel.Location = new System.Drawing.Point(841, 503);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(88, 22);
			this.btnCancel.StyleController = this.LayoutControl1;
			this.btnCancel.TabIndex = 7;
			this.btnCancel.Text = "&Cancel";
			//
			//btnOK
			//
			this.btnOK.Location = new System.Drawing.Point(723, 503);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(114, 22);
			this.btnOK.StyleController = this.LayoutControl1;
			this.btnOK.TabIndex = 6;
			this.btnOK.Text = "&OK";
			//
			//ddPractitioner
			//
			this.ddPractitioner.Location = new System.Drawing.Point(37, 12);
			this.ddPractitioner.Name = "ddPractitioner";
			this.ddPractitioner.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] 				{
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
			});
			this.ddPractitioner.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] 				{
				new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name4", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
				new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Name3")
			});
			this.ddPractitioner.Properties.DisplayMember = "UserFirstLastName";
			this.ddPractitioner.Properties.NullText = "<Select a User>";
			this.ddPractitioner.Properties.ShowHeader = false;
			this.ddPractitioner.Properties.ValueMember = "UserID";
			this.ddPractitioner.Size = new System.Drawing.Size(283, 20);
			this.ddPractitioner.StyleController = this.LayoutControl1;
			this.ddPractitioner.TabIndex = 5;
			//
			//grdClientAccess
			//
			this.grdClientAccess.DataSource = this.xpcClientAccess;
			this.grdClientAccess.Location = new System.Drawing.Point(12, 36);
			this.grdClientAccess.MainView = this.gvClientAccess;
			this.grdClientAccess.Name = "grdClientAccess";
			this.grdClientAccess.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] 				{
				this.ddClient,
				this.lnkEditClient,
				this.btnClientEdit
			});
			this.grdClientAccess.ShowOnlyPredefinedDetails = true;
			this.grdClientAccess.Size = new System.Drawing.Size(1000, 463);
			this.grdClientAccess.TabIndex = 4;
			this.grdClientAccess.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] 				{
				this.gvClientAccess
			});
			//
			//xpcClientAccess
			//
			this.xpcClientAccess.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone;
			this.xpcClientAccess.ObjectType = typeof(vellaLix.Data.ClientAccess);
			//
			//gvClientAccess
			//
			this.gvClientAccess.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] 			{
				this.colClientAccessGUID,
				this.colClient,
				this.colClientKey,
				this.colUser,
				this.colUserKey,
				this.colPrimaryPractitioner,
				this.colConsultations,
				this.colHistory,
				this.colDemographics,
				this.colManualUpdate,
				this.colDocuments,
				this.colEditClient
			});
			this.gvClientAccess.CustomizationFormBounds = new System.Drawing.Rectangle(1068, 506, 216, 183);
			gridFormatRule1.Column = this.colManualUpdate;
			gridFormatRule1.ColumnApplyTo = this.colManualUpdate;
			gridFormatRule1.Name = "Format0";
			formatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			formatConditionRuleValue1.PredefinedName = "Green Fill";
			formatConditionRuleValue1.Value1 = true;
			gridFormatRule1.Rule = formatConditionRuleValue1;
			gridFormatRule2.Column = this.colPrimaryPractitioner;
			gridFormatRule2.ColumnApplyTo = this.colPrimaryPractitioner;
			gridFormatRule2.Name = "Format1";
			formatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			formatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text";
			formatConditionRuleValue2.Value1 = true;
			gridFormatRule2.Rule = formatConditionRuleValue2;
			this.gvClientAccess.FormatRules.Add(gridFormatRule1);
			this.gvClientAccess.FormatRules.Add(gridFormatRule2);
			this.gvClientAccess.GridControl = this.grdClientAccess;
			this.gvClientAccess.Name = "gvClientAccess";
			this.gvClientAccess.OptionsDetail.AllowZoomDetail = false;
			this.gvClientAccess.OptionsDetail.EnableMasterViewMode = false;
			this.gvClientAccess.OptionsDetail.ShowDetailTabs = false;
			this.gvClientAccess.OptionsDetail.SmartDetailExpand = false;
			this.gvClientAccess.OptionsFind.AlwaysVisible = true;
			this.gvClientAccess.OptionsFind.FindFilterColumns = "Client!Key";
			this.gvClientAccess.OptionsView.EnableAppearanceEvenRow = true;
			this.gvClientAccess.OptionsView.EnableAppearanceOddRow = true;
			this.gvClientAccess.OptionsView.ShowDetailButtons = false;
			//
			//colClientAccessGUID
			//
			this.colClientAccessGUID.FieldName = "ClientAccessGUID";
			this.colClientAccessGUID.Name = "colClientAccessGUID";
			//
			//colClient
			//
			this.colClient.FieldName = "Client!";
			this.colClient.Name = "colClient";
			//
			//colClientKey
			//
			this.colClientKey.ColumnEdit = this.ddClient;
			this.colClientKey.FieldName = "Client!Key";
			this.colClientKey.Name = "colClientKey";
			this.colClientKey.OptionsColumn.AllowEdit = false;
			this.colClientKey.OptionsColumn.ReadOnly = true;
			this.colClientKey.Visible = true;
			this.colClientKey.VisibleIndex = 0;
			//
			//ddClient
			//
			this.ddClient.AutoHeight = false;
			this.ddClient.DisplayMember = "ClientFirstLastName";
			this.ddClient.Name = "ddClient";
			this.ddClient.ValueMember = "ClientGUID";
			//
			//colUser
			//
			this.colUser.FieldName = "User!";
			this.colUser.Name = "colUser";
			//
			//colUserKey
			//
			this.colUserKey.FieldName = "User!Key";
			this.colUserKey.Name = "colUserKey";
			//
			//colConsultations
			//
			this.colConsultations.FieldName = "Consultations";
			this.colConsultations.Name = "colConsultations";
			this.colConsultations.Visible = true;
			this.colConsultations.VisibleIndex = 2;
			//
			//colHistory
			//
			this.colHistory.FieldName = "History";
			this.colHistory.Name = "colHistory";
			this.colHistory.Visible = true;
			this.colHistory.VisibleIndex = 3;
			//
			//colDemographics
			//
			this.colDemographics.FieldName = "Demographics";
			this.colDemographics.Name = "colDemographics";
			this.colDemographics.Visible = true;
			this.colDemographics.VisibleIndex = 4;
			//
			//colDocuments
			//
			this.colDocuments.FieldName = "Documents";
			this.colDocuments.Name = "colDocuments";
			this.colDocuments.Visible = true;
			this.colDocuments.VisibleIndex = 5;
			//
			//colEditClient
			//
			this.colEditClient.Caption = "Edit...";
			this.colEditClient.ColumnEdit = this.btnClientEdit;
			this.colEditClient.Name = "colEditClient";
			this.colEditClient.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False;
			this.colEditClient.Visible = true;
			this.colEditClient.VisibleIndex = 7;
			//
			//btnClientEdit
			//
			this.btnClientEdit.AutoHeight = false;
			this.btnClientEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] 			{
				new DevExpress.XtraEditors.Controls.EditorButton()
			});
			this.btnClientEdit.Name = "btnClientEdit";
			this.btnClientEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
			//
			//lnkEditClient
			//
			this.lnkEditClient.AutoHeight = false;
			this.lnkEditClient.Name = "lnkEditClient";
			this.lnkEditClient.SingleClick = true;
			//
			//LayoutControlGroup1
			//
			this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
			this.LayoutControlGroup1.GroupBordersVisible = false;
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] 			{
				this.LayoutControlItem1,
				this.LayoutControlItem2,
				this.LayoutControlItem3,
				this.LayoutControlItem4,
				this.EmptySpaceItem2,
				this.LayoutControlItem5,
				this.LayoutControlItem7,
				this.LayoutControlItem6,
				this.LayoutControlItem8,
				this.EmptySpaceItem1,
				this.EmptySpaceItem3
			});
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "LayoutControlGroup1";
			this.LayoutControlGroup1.Size = new System.Drawing.Size(1024, 537);
			this.LayoutControlGroup1.TextVisible = false;
			//
			//LayoutControlItem1
			//
			this.LayoutControlItem1.Control = this.grdClientAccess;
			this.LayoutControlItem1.Location = new System.Drawing.Point(0, 24);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(1004, 467);
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem1.TextVisible = false;
			//
			//LayoutControlItem2
			//
			this.LayoutControlItem2.Control = this.ddPractitioner;
			this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(312, 24);
			this.LayoutControlItem2.Text = "User";
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(22, 13);
			//
			//EmptySpaceItem1
			//
			this.EmptySpaceItem1.AllowHotTrack = false;
			this.EmptySpaceItem1.Location = new System.Drawing.Point(312, 0);
			this.EmptySpaceItem1.Name = "EmptySpaceItem1";
			this.EmptySpaceItem1.Size = new System.Drawing.Size(38, 24);
			this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem3
			//
			this.LayoutControlItem3.Control = this.btnOK;
			this.LayoutControlItem3.Location = new System.Drawing.Point(711, 491);
			this.LayoutControlItem3.MaxSize = new System.Drawing.Size(118, 26);
			this.LayoutControlItem3.MinSize = new System.Drawing.Size(118, 26);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(118, 26);
			this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem3.TextVisible = false;
			//
			//LayoutControlItem4
			//
			this.LayoutControlItem4.Control = this.btnCancel;
			this.LayoutControlItem4.Location = new System.Drawing.Point(829, 491);
			this.LayoutControlItem4.MaxSize = new System.Drawing.Size(92, 26);
			this.LayoutControlItem4.MinSize = new System.Drawing.Size(92, 26);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(92, 26);
			this.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem4.TextVisible = false;
			//
			//EmptySpaceItem2
			//
			this.EmptySpaceItem2.AllowHotTrack = false;
			this.EmptySpaceItem2.Location = new System.Drawing.Point(256, 491);
			this.EmptySpaceItem2.Name = "EmptySpaceItem2";
			this.EmptySpaceItem2.Size = new System.Drawing.Size(455, 26);
			this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
			//
			//LayoutControlItem5
			//
			this.LayoutControlItem5.Control = this.btnApply;
			this.LayoutControlItem5.Location = new System.Drawing.Point(921, 491);
			this.LayoutControlItem5.MaxSize = new System.Drawing.Size(83, 26);
			this.LayoutControlItem5.MinSize = new System.Drawing.Size(83, 26);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(83, 26);
			this.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem5.TextVisible = false;
			//
			//LayoutControlItem7
			//
			this.LayoutControlItem7.Control = this.btnPrint;
			this.LayoutControlItem7.Location = new System.Drawing.Point(0, 491);
			this.LayoutControlItem7.MaxSize = new System.Drawing.Size(127, 26);
			this.LayoutControlItem7.MinSize = new System.Drawing.Size(127, 26);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(127, 26);
			this.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem7.TextVisible = false;
			//
			//LayoutControlItem6
			//
			this.LayoutControlItem6.Control = this.btnExcel;
			this.LayoutControlItem6.Location = new System.Drawing.Point(127, 491);
			this.LayoutControlItem6.MaxSize = new System.Drawing.Size(129, 26);
			this.LayoutControlItem6.MinSize = new System.Drawing.Size(129, 26);
			this.LayoutControlItem6.Name = "LayoutControlItem6";
			this.LayoutControlItem6.Size = new System.Drawing.Size(129, 26);
			this.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem6.TextVisible = false;
			//
			//lblRole
			//
			this.lblRole.Location = new System.Drawing.Point(362, 12);
			this.lblRole.Name = "lblRole";
			this.lblRole.Size = new System.Drawing.Size(21, 13);
			this.lblRole.StyleController = this.LayoutControl1;
			this.lblRole.TabIndex = 12;
			this.lblRole.Text = "Role";
			//
			//LayoutControlItem8
			//
			this.LayoutControlItem8.Control = this.lblRole;
			this.LayoutControlItem8.Location = new System.Drawing.Point(350, 0);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(25, 24);
			this.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem8.TextToControlDistance = 0;
			this.LayoutControlItem8.TextVisible = false;
			//
			//EmptySpaceItem3
			//
			this.EmptySpaceItem3.AllowHotTrack = false;
			this.EmptySpaceItem3.Location = new System.Drawing.Point(375, 0);
			this.EmptySpaceItem3.Name = "EmptySpaceItem3";
			this.EmptySpaceItem3.Size = new System.Drawing.Size(629, 24);
			this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
			//
			//ClientAccessReport
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(1024, 537);
			this.Controls.Add(this.LayoutControl1);
			this.Name = "ClientAccessReport";
			this.Text = "Client Access Permissions Report";
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.ddPractitioner.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdClientAccess).EndInit();
			((System.ComponentModel.ISupportInitialize)this.xpcClientAccess).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvClientAccess).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ddClient).EndInit();
			((System.ComponentModel.ISupportInitialize)this.btnClientEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lnkEditClient).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
			this.ResumeLayout(false);
		}
		
		internal LayoutControl LayoutControl1;
		internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
		
		internal SimpleButton btnApply;
		internal SimpleButton btnCancel;
		internal SimpleButton btnOK;
		internal LookUpEdit ddPractitioner;
		internal GridControl grdClientAccess;
		internal GridView gvClientAccess;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
		internal DevExpress.Xpo.XPCollection xpcClientAccess;
		internal DevExpress.XtraGrid.Columns.GridColumn colClientAccessGUID;
		internal DevExpress.XtraGrid.Columns.GridColumn colClient;
		internal DevExpress.XtraGrid.Columns.GridColumn colClientKey;
		internal DevExpress.XtraGrid.Columns.GridColumn colUser;
		internal DevExpress.XtraGrid.Columns.GridColumn colUserKey;
		internal DevExpress.XtraGrid.Columns.GridColumn colPrimaryPractitioner;
		internal DevExpress.XtraGrid.Columns.GridColumn colConsultations;
		internal DevExpress.XtraGrid.Columns.GridColumn colHistory;
		internal DevExpress.XtraGrid.Columns.GridColumn colDemographics;
		internal DevExpress.XtraGrid.Columns.GridColumn colManualUpdate;
		internal DevExpress.XtraGrid.Columns.GridColumn colDocuments;
		internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClient;
		internal SimpleButton btnExcel;
		internal SimpleButton btnPrint;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6;
		internal DevExpress.XtraGrid.Columns.GridColumn colEditClient;
		internal DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkEditClient;
		internal DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnClientEdit;
		internal LabelControl lblRole;
		internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8;
		internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3;
	}
	
}
