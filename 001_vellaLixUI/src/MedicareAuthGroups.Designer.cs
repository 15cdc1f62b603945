using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;

namespace vellaLix.UI
{
	[DesignerGenerated()]
	public partial class MedicareAuthGroups : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IMedicareAuthGroups, vellaLix.MPPresenter.IReport
	{

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components is not null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

		private DevExpress.XtraEditors.SimpleButton _btnExcel;
		private DevExpress.XtraEditors.LabelControl _LabelControl1;
		private DevExpress.XtraEditors.SimpleButton _btnClose;
		private DevExpress.XtraEditors.SimpleButton _btnPrint;
		private DevExpress.XtraEditors.SimpleButton _btnPrintPreview;
		private DevExpress.XtraGrid.GridControl _grdClaimingAuthGroupReport;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvClaimingAuthGroupReport;
		private DevExpress.XtraEditors.SimpleButton _btnLoad;
		private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
		private DevExpress.XtraLayout.LayoutControlItem _lciClaimingAuthGroups;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
		private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
		private DevExpress.XtraEditors.CheckEdit _chkFilter;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
		private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
		private System.Windows.Forms.BindingSource _AuthGroupReportDataBindingSource;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvClaimingProviders;
		private DevExpress.XtraGrid.Columns.GridColumn _colproviderNumber;
		private DevExpress.XtraGrid.Columns.GridColumn _colname1;
		private DevExpress.XtraGrid.Columns.GridColumn _colactive1;
		private DevExpress.XtraGrid.Columns.GridColumn _colid;
		private DevExpress.XtraGrid.Columns.GridColumn _colminorID;
		private DevExpress.XtraGrid.Columns.GridColumn _colname;
		private DevExpress.XtraGrid.Columns.GridColumn _colactive;
		private DevExpress.XtraGrid.GridControl _grdMPAuthGroupReport;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvMPAuthGroupReport;
		private DevExpress.XtraLayout.LayoutControlItem _lciVellalixAuthGroups;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvMPProviders;
		private DevExpress.XtraGrid.Columns.GridColumn _colProviderDetailsGUID;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;
		private DevExpress.XtraGrid.Columns.GridColumn _colProviderName;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn3;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn4;
		private DevExpress.XtraGrid.Columns.GridColumn _colProviderNumber1;
		private DevExpress.XtraGrid.Columns.GridColumn _colHealthFundGUID;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn5;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn6;
		private DevExpress.XtraGrid.Columns.GridColumn _colActive2;
		private DevExpress.XtraGrid.Columns.GridColumn _colAuthGroupId;
		private DevExpress.XtraGrid.Columns.GridColumn _colMinorId1;
		private DevExpress.XtraGrid.Columns.GridColumn _colAuthGroupName;
		private DevExpress.XtraGrid.Columns.GridColumn _colAuthGroupActive;
		private DevExpress.XtraGrid.Columns.GridColumn _colErrorStatus;
		private DevExpress.XtraEditors.SimpleButton _btnFixErrors;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
		private DevExpress.XtraEditors.SimpleButton _btnCollapseAll;
		private DevExpress.XtraEditors.SimpleButton _btnExpandAll;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;
		private DevExpress.Utils.ToolTipController _ToolTipController1;
		private DevExpress.XtraEditors.SimpleButton _btnShowMedicareAuthGroups;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			DevExpress.XtraGrid.GridLevelNode GridLevelNode1 = new DevExpress.XtraGrid.GridLevelNode();
			DevExpress.XtraGrid.GridFormatRule GridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.XtraGrid.GridFormatRule GridFormatRule2 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue2 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.XtraGrid.GridFormatRule GridFormatRule3 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue3 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.XtraGrid.GridFormatRule GridFormatRule4 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue4 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.XtraGrid.GridLevelNode GridLevelNode2 = new DevExpress.XtraGrid.GridLevelNode();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MedicareAuthGroups));
			this.gvClaimingProviders = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colproviderNumber = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colname1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colactive1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.grdClaimingAuthGroupReport = new DevExpress.XtraGrid.GridControl();
			this.AuthGroupReportDataBindingSource = new System.Windows.Forms.BindingSource(this.components);
			this.gvClaimingAuthGroupReport = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colid = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colminorID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colname = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colactive = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colErrorStatus = new DevExpress.XtraGrid.Columns.GridColumn();
			this.gvMPProviders = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colProviderDetailsGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colProviderName = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn3 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn4 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colProviderNumber1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colHealthFundGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn5 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.GridColumn6 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colActive2 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.grdMPAuthGroupReport = new DevExpress.XtraGrid.GridControl();
			this.gvMPAuthGroupReport = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colAuthGroupId = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colMinorId1 = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colAuthGroupName = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colAuthGroupActive = new DevExpress.XtraGrid.Columns.GridColumn();
			this.ToolTipController1 = new DevExpress.Utils.ToolTipController(this.components);
			this.btnLoad = new DevExpress.XtraEditors.SimpleButton();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.btnCollapseAll = new DevExpress.XtraEditors.SimpleButton();
			this.btnExpandAll = new DevExpress.XtraEditors.SimpleButton();
			this.btnFixErrors = new DevExpress.XtraEditors.SimpleButton();
			this.chkFilter = new DevExpress.XtraEditors.CheckEdit();
			this.btnClose = new DevExpress.XtraEditors.SimpleButton();
			this.btnExcel = new DevExpress.XtraEditors.SimpleButton();
			this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
			this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
			this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.lciClaimingAuthGroups = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.lciVellalixAuthGroups = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
			this.btnShowMedicareAuthGroups = new DevExpress.XtraEditors.SimpleButton();
			this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
			((System.ComponentModel.ISupportInitialize)this.gvClaimingProviders).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdClaimingAuthGroupReport).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.AuthGroupReportDataBindingSource).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvClaimingAuthGroupReport).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvMPProviders).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdMPAuthGroupReport).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvMPAuthGroupReport).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.chkFilter.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciClaimingAuthGroups).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciVellalixAuthGroups).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
			this.SuspendLayout();
			// 
			// gvClaimingProviders
			// 
			this.gvClaimingProviders.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colproviderNumber, this.colname1, this.colactive1 });
			this.gvClaimingProviders.GridControl = this.grdClaimingAuthGroupReport;
			this.gvClaimingProviders.Name = "gvClaimingProviders";
			this.gvClaimingProviders.OptionsBehavior.Editable = false;
			// 
			// colproviderNumber
			// 
			this.colproviderNumber.Caption = "Provider Number";
			this.colproviderNumber.FieldName = "providerNumber";
			this.colproviderNumber.Name = "colproviderNumber";
			this.colproviderNumber.Visible = true;
			this.colproviderNumber.VisibleIndex = 0;
			// 
			// colname1
			// 
			this.colname1.Caption = "Provider Name";
			this.colname1.FieldName = "name";
			this.colname1.Name = "colname1";
			this.colname1.Visible = true;
			this.colname1.VisibleIndex = 1;
			// 
			// colactive1
			// 
			this.colactive1.Caption = "Active";
			this.colactive1.FieldName = "active";
			this.colactive1.Name = "colactive1";
			this.colactive1.Visible = true;
			this.colactive1.VisibleIndex = 2;
			// 
			// grdClaimingAuthGroupReport
			// 
			this.grdClaimingAuthGroupReport.DataMember = "items";
			this.grdClaimingAuthGroupReport.DataSource = this.AuthGroupReportDataBindingSource;
			GridLevelNode1.LevelTemplate = this.gvClaimingProviders;
			GridLevelNode1.RelationName = "providers";
			this.grdClaimingAuthGroupReport.LevelTree.Nodes.AddRange(new DevExpress.XtraGrid.GridLevelNode[] { GridLevelNode1 });
			this.grdClaimingAuthGroupReport.Location = new System.Drawing.Point(12, 132);
			this.grdClaimingAuthGroupReport.MainView = this.gvClaimingAuthGroupReport;
			this.grdClaimingAuthGroupReport.Name = "grdClaimingAuthGroupReport";
			this.grdClaimingAuthGroupReport.ShowOnlyPredefinedDetails = true;
			this.grdClaimingAuthGroupReport.Size = new System.Drawing.Size(499, 439);
			this.grdClaimingAuthGroupReport.TabIndex = 0;
			this.grdClaimingAuthGroupReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvClaimingAuthGroupReport, this.gvClaimingProviders });
			// 
			// AuthGroupReportDataBindingSource
			// 
			this.AuthGroupReportDataBindingSource.DataSource = typeof(PelvaRio.Reports.AuthGroupReportData);
			// 
			// gvClaimingAuthGroupReport
			// 
			this.gvClaimingAuthGroupReport.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colid, this.colminorID, this.colname, this.colactive });
			this.gvClaimingAuthGroupReport.CustomizationFormBounds = new System.Drawing.Rectangle(1072, 426, 208, 189);
			this.gvClaimingAuthGroupReport.GridControl = this.grdClaimingAuthGroupReport;
			this.gvClaimingAuthGroupReport.GroupSummary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InvoiceAmount", null, "{0:c}"), new DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", null, "Qty: {0}") });
			this.gvClaimingAuthGroupReport.Name = "gvClaimingAuthGroupReport";
			this.gvClaimingAuthGroupReport.OptionsBehavior.Editable = false;
			this.gvClaimingAuthGroupReport.OptionsFind.AlwaysVisible = true;
			this.gvClaimingAuthGroupReport.OptionsLayout.LayoutVersion = "5.0";
			this.gvClaimingAuthGroupReport.OptionsPrint.ExpandAllDetails = true;
			this.gvClaimingAuthGroupReport.OptionsPrint.PrintDetails = true;
			this.gvClaimingAuthGroupReport.OptionsView.EnableAppearanceEvenRow = true;
			this.gvClaimingAuthGroupReport.OptionsView.EnableAppearanceOddRow = true;
			this.gvClaimingAuthGroupReport.OptionsView.ShowAutoFilterRow = true;
			this.gvClaimingAuthGroupReport.OptionsView.ShowFooter = true;
			this.gvClaimingAuthGroupReport.ViewCaption = "Medicare Auth Group Report";
			// 
			// colid
			// 
			this.colid.Caption = "Auth Group Id";
			this.colid.FieldName = "id";
			this.colid.Name = "colid";
			this.colid.Visible = true;
			this.colid.VisibleIndex = 0;
			// 
			// colminorID
			// 
			this.colminorID.Caption = "Minor Id";
			this.colminorID.FieldName = "minorID";
			this.colminorID.Name = "colminorID";
			this.colminorID.Visible = true;
			this.colminorID.VisibleIndex = 1;
			// 
			// colname
			// 
			this.colname.Caption = "Auth Group Name";
			this.colname.FieldName = "name";
			this.colname.Name = "colname";
			this.colname.Visible = true;
			this.colname.VisibleIndex = 2;
			// 
			// colactive
			// 
			this.colactive.Caption = "Auth Group Active";
			this.colactive.FieldName = "active";
			this.colactive.Name = "colactive";
			this.colactive.Visible = true;
			this.colactive.VisibleIndex = 3;
			// 
			// colErrorStatus
			// 
			this.colErrorStatus.AppearanceCell.Options.UseTextOptions = true;
			this.colErrorStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colErrorStatus.AppearanceHeader.Options.UseTextOptions = true;
			this.colErrorStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colErrorStatus.Caption = "Status";
			this.colErrorStatus.FieldName = "ErrorStatus";
			this.colErrorStatus.Image = My.Resources.Resources.information;
			this.colErrorStatus.Name = "colErrorStatus";
			this.colErrorStatus.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.True;
			this.colErrorStatus.ToolTip = "\"Mismatch\" means that the Active Status of the record is different at Medicare. Clicking \"Fix Issues\" will correct this.";
			this.colErrorStatus.Visible = true;
			this.colErrorStatus.VisibleIndex = 3;
			// 
			// gvMPProviders
			// 
			this.gvMPProviders.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colProviderDetailsGUID, this.GridColumn1, this.colProviderName, this.GridColumn3, this.GridColumn4, this.colProviderNumber1, this.colHealthFundGUID, this.GridColumn5, this.GridColumn6, this.colActive2, this.colErrorStatus });
			GridFormatRule1.Column = colErrorStatus;
			GridFormatRule1.ColumnApplyTo = colErrorStatus;
			GridFormatRule1.Name = "Format0";
			FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue1.PredefinedName = "Green Fill, Green Text";
			FormatConditionRuleValue1.Value1 = "OK";
			GridFormatRule1.Rule = FormatConditionRuleValue1;
			GridFormatRule2.Column = colErrorStatus;
			GridFormatRule2.ColumnApplyTo = colErrorStatus;
			GridFormatRule2.Name = "Format1";
			FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text";
			FormatConditionRuleValue2.Value1 = "Mismatch";
			GridFormatRule2.Rule = FormatConditionRuleValue2;
			GridFormatRule3.Column = colErrorStatus;
			GridFormatRule3.ColumnApplyTo = colErrorStatus;
			GridFormatRule3.Name = "Format2";
			FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue3.PredefinedName = "Red Fill, Red Text";
			FormatConditionRuleValue3.Value1 = "Missing";
			GridFormatRule3.Rule = FormatConditionRuleValue3;
			GridFormatRule4.Column = colErrorStatus;
			GridFormatRule4.ColumnApplyTo = colErrorStatus;
			GridFormatRule4.Name = "Format3";
			FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(128)))));
			FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(64)))), ((int)(((byte)(0)))));
			FormatConditionRuleValue4.Appearance.Options.UseBackColor = true;
			FormatConditionRuleValue4.Appearance.Options.UseForeColor = true;
			FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue4.Value1 = "Duplicate";
			GridFormatRule4.Rule = FormatConditionRuleValue4;
			GridFormatRule4.StopIfTrue = true;
			this.gvMPProviders.FormatRules.Add(GridFormatRule1);
			this.gvMPProviders.FormatRules.Add(GridFormatRule2);
			this.gvMPProviders.FormatRules.Add(GridFormatRule3);
			this.gvMPProviders.FormatRules.Add(GridFormatRule4);
			this.gvMPProviders.GridControl = this.grdMPAuthGroupReport;
			this.gvMPProviders.Name = "gvMPProviders";
			this.gvMPProviders.OptionsBehavior.Editable = false;
			this.gvMPProviders.OptionsDetail.AllowExpandEmptyDetails = true;
			this.gvMPProviders.OptionsDetail.AllowZoomDetail = false;
			this.gvMPProviders.OptionsDetail.SmartDetailExpand = false;
			this.gvMPProviders.OptionsPrint.ExpandAllDetails = true;
			this.gvMPProviders.OptionsPrint.PrintDetails = true;
			// 
			// colProviderDetailsGUID
			// 
			this.colProviderDetailsGUID.FieldName = "ProviderDetailsGUID";
			this.colProviderDetailsGUID.Name = "colProviderDetailsGUID";
			// 
			// GridColumn1
			// 
			this.GridColumn1.FieldName = "User!";
			this.GridColumn1.Name = "GridColumn1";
			// 
			// colProviderName
			// 
			this.colProviderName.AppearanceHeader.Options.UseTextOptions = true;
			this.colProviderName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colProviderName.Caption = "Provider Name";
			this.colProviderName.FieldName = "User!Key";
			this.colProviderName.Name = "colProviderName";
			this.colProviderName.Visible = true;
			this.colProviderName.VisibleIndex = 1;
			// 
			// GridColumn3
			// 
			this.GridColumn3.FieldName = "Location!";
			this.GridColumn3.Name = "GridColumn3";
			// 
			// GridColumn4
			// 
			this.GridColumn4.FieldName = "Location!Key";
			this.GridColumn4.Name = "GridColumn4";
			// 
			// colProviderNumber1
			// 
			this.colProviderNumber1.FieldName = "ProviderNumber";
			this.colProviderNumber1.Name = "colProviderNumber1";
			this.colProviderNumber1.Visible = true;
			this.colProviderNumber1.VisibleIndex = 0;
			// 
			// colHealthFundGUID
			// 
			this.colHealthFundGUID.FieldName = "HealthFundGUID";
			this.colHealthFundGUID.Name = "colHealthFundGUID";
			// 
			// GridColumn5
			// 
			this.GridColumn5.FieldName = "MedicareAuthGroup!";
			this.GridColumn5.Name = "GridColumn5";
			// 
			// GridColumn6
			// 
			this.GridColumn6.FieldName = "MedicareAuthGroup!Key";
			this.GridColumn6.Name = "GridColumn6";
			// 
			// colActive2
			// 
			this.colActive2.AppearanceHeader.Options.UseTextOptions = true;
			this.colActive2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colActive2.FieldName = "Active";
			this.colActive2.Name = "colActive2";
			this.colActive2.Visible = true;
			this.colActive2.VisibleIndex = 2;
			// 
			// grdMPAuthGroupReport
			// 
			GridLevelNode2.LevelTemplate = this.gvMPProviders;
			GridLevelNode2.RelationName = "Providers";
			this.grdMPAuthGroupReport.LevelTree.Nodes.AddRange(new DevExpress.XtraGrid.GridLevelNode[] { GridLevelNode2 });
			this.grdMPAuthGroupReport.Location = new System.Drawing.Point(515, 132);
			this.grdMPAuthGroupReport.MainView = this.gvMPAuthGroupReport;
			this.grdMPAuthGroupReport.Name = "grdMPAuthGroupReport";
			this.grdMPAuthGroupReport.ShowOnlyPredefinedDetails = true;
			this.grdMPAuthGroupReport.Size = new System.Drawing.Size(477, 439);
			this.grdMPAuthGroupReport.TabIndex = 10;
			this.grdMPAuthGroupReport.ToolTipController = this.ToolTipController1;
			this.grdMPAuthGroupReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvMPAuthGroupReport, this.gvMPProviders });
			// 
			// gvMPAuthGroupReport
			// 
			this.gvMPAuthGroupReport.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
			this.gvMPAuthGroupReport.Appearance.Row.Options.UseBackColor = true;
			this.gvMPAuthGroupReport.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colAuthGroupId, this.colMinorId1, this.colAuthGroupName, this.colAuthGroupActive });
			this.gvMPAuthGroupReport.GridControl = this.grdMPAuthGroupReport;
			this.gvMPAuthGroupReport.Name = "gvMPAuthGroupReport";
			this.gvMPAuthGroupReport.OptionsBehavior.Editable = false;
			this.gvMPAuthGroupReport.OptionsFind.AlwaysVisible = true;
			this.gvMPAuthGroupReport.OptionsPrint.ExpandAllDetails = true;
			this.gvMPAuthGroupReport.OptionsPrint.PrintDetails = true;
			this.gvMPAuthGroupReport.OptionsView.ShowAutoFilterRow = true;
			this.gvMPAuthGroupReport.OptionsView.ShowFooter = true;
			// 
			// colAuthGroupId
			// 
			this.colAuthGroupId.AppearanceCell.Options.UseTextOptions = true;
			this.colAuthGroupId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAuthGroupId.AppearanceHeader.Options.UseTextOptions = true;
			this.colAuthGroupId.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAuthGroupId.FieldName = "AuthGroupId";
			this.colAuthGroupId.Name = "colAuthGroupId";
			this.colAuthGroupId.Visible = true;
			this.colAuthGroupId.VisibleIndex = 0;
			// 
			// colMinorId1
			// 
			this.colMinorId1.FieldName = "MinorId";
			this.colMinorId1.Name = "colMinorId1";
			this.colMinorId1.Visible = true;
			this.colMinorId1.VisibleIndex = 1;
			// 
			// colAuthGroupName
			// 
			this.colAuthGroupName.FieldName = "AuthGroupName";
			this.colAuthGroupName.Name = "colAuthGroupName";
			this.colAuthGroupName.Visible = true;
			this.colAuthGroupName.VisibleIndex = 2;
			// 
			// colAuthGroupActive
			// 
			this.colAuthGroupActive.AppearanceHeader.Options.UseTextOptions = true;
			this.colAuthGroupActive.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.colAuthGroupActive.FieldName = "AuthGroupActive";
			this.colAuthGroupActive.Name = "colAuthGroupActive";
			this.colAuthGroupActive.Visible = true;
			this.colAuthGroupActive.VisibleIndex = 3;
			// 
			// ToolTipController1
			// 
			this.ToolTipController1.ShowBeak = true;
			this.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip;
			// 
			// btnLoad
			// 
			this.btnLoad.Image = My.Resources.Resources.invoice_clock_16;
			this.btnLoad.Location = new System.Drawing.Point(12, 55);
			this.btnLoad.Name = "btnLoad";
			this.btnLoad.Size = new System.Drawing.Size(172, 22);
			this.btnLoad.StyleController = this.LayoutControl1;
			this.btnLoad.TabIndex = 8;
			this.btnLoad.Text = "Display Auth Groups";
			// 
			// LayoutControl1
			// 
			this.LayoutControl1.Controls.Add(this.btnShowMedicareAuthGroups);
			this.LayoutControl1.Controls.Add(this.btnCollapseAll);
			this.LayoutControl1.Controls.Add(this.btnExpandAll);
			this.LayoutControl1.Controls.Add(this.btnFixErrors);
			this.LayoutControl1.Controls.Add(this.grdMPAuthGroupReport);
			this.LayoutControl1.Controls.Add(this.chkFilter);
			this.LayoutControl1.Controls.Add(this.btnClose);
			this.LayoutControl1.Controls.Add(this.btnExcel);
			this.LayoutControl1.Controls.Add(this.btnPrint);
			this.LayoutControl1.Controls.Add(this.btnLoad);
			this.LayoutControl1.Controls.Add(this.grdClaimingAuthGroupReport);
			this.LayoutControl1.Controls.Add(this.LabelControl1);
			this.LayoutControl1.Controls.Add(this.btnPrintPreview);
			this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem8 });
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(1004, 583);
			this.LayoutControl1.TabIndex = 3;
			this.LayoutControl1.Text = "LayoutControl1";
			// 
			// btnCollapseAll
			// 
			this.btnCollapseAll.Image = My.Resources.Resources.delete_16;
			this.btnCollapseAll.Location = new System.Drawing.Point(895, 64);
			this.btnCollapseAll.Name = "btnCollapseAll";
			this.btnCollapseAll.Size = new System.Drawing.Size(97, 22);
			this.btnCollapseAll.StyleController = this.LayoutControl1;
			this.btnCollapseAll.TabIndex = 13;
			this.btnCollapseAll.Text = "Collapse all";
			// 
			// btnExpandAll
			// 
			this.btnExpandAll.Image = My.Resources.Resources.add_16;
			this.btnExpandAll.Location = new System.Drawing.Point(787, 64);
			this.btnExpandAll.Name = "btnExpandAll";
			this.btnExpandAll.Size = new System.Drawing.Size(104, 22);
			this.btnExpandAll.StyleController = this.LayoutControl1;
			this.btnExpandAll.TabIndex = 12;
			this.btnExpandAll.Text = "Expand all";
			// 
			// btnFixErrors
			// 
			this.btnFixErrors.Image = My.Resources.Resources.ide_16x16;
			this.btnFixErrors.Location = new System.Drawing.Point(188, 55);
			this.btnFixErrors.Name = "btnFixErrors";
			this.btnFixErrors.Size = new System.Drawing.Size(167, 22);
			this.btnFixErrors.StyleController = this.LayoutControl1;
			this.btnFixErrors.TabIndex = 11;
			this.btnFixErrors.Text = "Fix Issues";
			// 
			// chkFilter
			// 
			this.chkFilter.Location = new System.Drawing.Point(657, 64);
			this.chkFilter.Name = "chkFilter";
			this.chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
			this.chkFilter.Size = new System.Drawing.Size(255, 19);
			this.chkFilter.StyleController = this.LayoutControl1;
			this.chkFilter.TabIndex = 9;
			// 
			// btnClose
			// 
			this.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.btnClose.Image = My.Resources.Resources.close_16;
			this.btnClose.Location = new System.Drawing.Point(895, 38);
			this.btnClose.Name = "btnClose";
			this.btnClose.Size = new System.Drawing.Size(97, 22);
			this.btnClose.StyleController = this.LayoutControl1;
			this.btnClose.TabIndex = 4;
			this.btnClose.Text = "Close";
			// 
			// btnExcel
			// 
			this.btnExcel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.btnExcel.Image = My.Resources.Resources.excel16;
			this.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter;
			this.btnExcel.Location = new System.Drawing.Point(787, 38);
			this.btnExcel.Name = "btnExcel";
			this.btnExcel.Size = new System.Drawing.Size(104, 22);
			this.btnExcel.StyleController = this.LayoutControl1;
			this.btnExcel.TabIndex = 7;
			// 
			// btnPrint
			// 
			this.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.btnPrint.Image = My.Resources.Resources.printer_16;
			this.btnPrint.Location = new System.Drawing.Point(895, 12);
			this.btnPrint.Name = "btnPrint";
			this.btnPrint.Size = new System.Drawing.Size(97, 22);
			this.btnPrint.StyleController = this.LayoutControl1;
			this.btnPrint.TabIndex = 3;
			this.btnPrint.Text = "Print";
			// 
			// LabelControl1
			// 
			this.LabelControl1.Location = new System.Drawing.Point(12, 12);
			this.LabelControl1.Name = "LabelControl1";
			this.LabelControl1.Size = new System.Drawing.Size(343, 39);
			this.LabelControl1.StyleController = this.LayoutControl1;
			this.LabelControl1.TabIndex = 5;
			this.LabelControl1.Text = resources.GetString("LabelControl1.Text");
			// 
			// btnPrintPreview
			// 
			this.btnPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
			this.btnPrintPreview.Image = My.Resources.Resources.preview_16;
			this.btnPrintPreview.Location = new System.Drawing.Point(787, 12);
			this.btnPrintPreview.Name = "btnPrintPreview";
			this.btnPrintPreview.Size = new System.Drawing.Size(104, 22);
			this.btnPrintPreview.StyleController = this.LayoutControl1;
			this.btnPrintPreview.TabIndex = 2;
			this.btnPrintPreview.Text = "Preview";
			// 
			// LayoutControlItem8
			// 
			this.LayoutControlItem8.Control = this.chkFilter;
			this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
			this.LayoutControlItem8.Location = new System.Drawing.Point(645, 52);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(259, 23);
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem8.TextVisible = false;
			// 
			// LayoutControlGroup1
			// 
			this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.lciClaimingAuthGroups, this.LayoutControlItem2, this.LayoutControlItem3, this.LayoutControlItem4, this.LayoutControlItem5, this.LayoutControlItem6, this.LayoutControlItem7, this.EmptySpaceItem1, this.EmptySpaceItem2, this.lciVellalixAuthGroups, this.LayoutControlItem1, this.LayoutControlItem9, this.LayoutControlItem10, this.LayoutControlItem11 });
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "LayoutControlGroup1";
			this.LayoutControlGroup1.Size = new System.Drawing.Size(1004, 583);
			this.LayoutControlGroup1.TextVisible = false;
			// 
			// lciClaimingAuthGroups
			// 
			this.lciClaimingAuthGroups.Control = this.grdClaimingAuthGroupReport;
			this.lciClaimingAuthGroups.CustomizationFormText = "LayoutControlItem1";
			this.lciClaimingAuthGroups.Location = new System.Drawing.Point(0, 104);
			this.lciClaimingAuthGroups.Name = "lciClaimingAuthGroups";
			this.lciClaimingAuthGroups.Size = new System.Drawing.Size(503, 459);
			this.lciClaimingAuthGroups.Text = "Auth Group Info registered at claiming.com.au";
			this.lciClaimingAuthGroups.TextLocation = DevExpress.Utils.Locations.Top;
			this.lciClaimingAuthGroups.TextSize = new System.Drawing.Size(222, 13);
			// 
			// LayoutControlItem2
			// 
			this.LayoutControlItem2.Control = this.LabelControl1;
			this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
			this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem2.MinSize = new System.Drawing.Size(341, 43);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(347, 43);
			this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem2.TextVisible = false;
			// 
			// LayoutControlItem3
			// 
			this.LayoutControlItem3.Control = this.btnLoad;
			this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
			this.LayoutControlItem3.Location = new System.Drawing.Point(0, 43);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(176, 26);
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem3.TextVisible = false;
			// 
			// LayoutControlItem4
			// 
			this.LayoutControlItem4.Control = this.btnPrintPreview;
			this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
			this.LayoutControlItem4.Location = new System.Drawing.Point(775, 0);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(108, 26);
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem4.TextVisible = false;
			// 
			// LayoutControlItem5
			// 
			this.LayoutControlItem5.Control = this.btnExcel;
			this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
			this.LayoutControlItem5.Location = new System.Drawing.Point(775, 26);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(108, 26);
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem5.TextVisible = false;
			// 
			// LayoutControlItem6
			// 
			this.LayoutControlItem6.Control = this.btnPrint;
			this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
			this.LayoutControlItem6.Location = new System.Drawing.Point(883, 0);
			this.LayoutControlItem6.Name = "LayoutControlItem6";
			this.LayoutControlItem6.Size = new System.Drawing.Size(101, 26);
			this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem6.TextVisible = false;
			// 
			// LayoutControlItem7
			// 
			this.LayoutControlItem7.Control = this.btnClose;
			this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
			this.LayoutControlItem7.Location = new System.Drawing.Point(883, 26);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(101, 26);
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem7.TextVisible = false;
			// 
			// EmptySpaceItem1
			// 
			this.EmptySpaceItem1.AllowHotTrack = false;
			this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
			this.EmptySpaceItem1.Location = new System.Drawing.Point(347, 0);
			this.EmptySpaceItem1.Name = "EmptySpaceItem1";
			this.EmptySpaceItem1.Size = new System.Drawing.Size(428, 104);
			this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
			// 
			// EmptySpaceItem2
			// 
			this.EmptySpaceItem2.AllowHotTrack = false;
			this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
			this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 69);
			this.EmptySpaceItem2.MaxSize = new System.Drawing.Size(347, 0);
			this.EmptySpaceItem2.MinSize = new System.Drawing.Size(347, 10);
			this.EmptySpaceItem2.Name = "EmptySpaceItem2";
			this.EmptySpaceItem2.Size = new System.Drawing.Size(347, 35);
			this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
			// 
			// lciVellalixAuthGroups
			// 
			this.lciVellalixAuthGroups.Control = this.grdMPAuthGroupReport;
			this.lciVellalixAuthGroups.Location = new System.Drawing.Point(503, 104);
			this.lciVellalixAuthGroups.Name = "lciVellalixAuthGroups";
			this.lciVellalixAuthGroups.Size = new System.Drawing.Size(481, 459);
			this.lciVellalixAuthGroups.Text = "Auth Group Info in vellaLix";
			this.lciVellalixAuthGroups.TextLocation = DevExpress.Utils.Locations.Top;
			this.lciVellalixAuthGroups.TextSize = new System.Drawing.Size(222, 13);
			// 
			// LayoutControlItem1
			// 
			this.LayoutControlItem1.Control = this.btnFixErrors;
			this.LayoutControlItem1.Location = new System.Drawing.Point(176, 43);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(171, 26);
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem1.TextVisible = false;
			// 
			// LayoutControlItem9
			// 
			this.LayoutControlItem9.Control = this.btnExpandAll;
			this.LayoutControlItem9.Location = new System.Drawing.Point(775, 52);
			this.LayoutControlItem9.MaxSize = new System.Drawing.Size(108, 26);
			this.LayoutControlItem9.MinSize = new System.Drawing.Size(108, 26);
			this.LayoutControlItem9.Name = "LayoutControlItem9";
			this.LayoutControlItem9.Size = new System.Drawing.Size(108, 52);
			this.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem9.TextVisible = false;
			// 
			// LayoutControlItem10
			// 
			this.LayoutControlItem10.Control = this.btnCollapseAll;
			this.LayoutControlItem10.Location = new System.Drawing.Point(883, 52);
			this.LayoutControlItem10.MaxSize = new System.Drawing.Size(101, 26);
			this.LayoutControlItem10.MinSize = new System.Drawing.Size(101, 26);
			this.LayoutControlItem10.Name = "LayoutControlItem10";
			this.LayoutControlItem10.Size = new System.Drawing.Size(101, 26);
			this.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem10.TextVisible = false;
			// 
			// btnShowMedicareAuthGroups
			// 
			this.btnShowMedicareAuthGroups.Location = new System.Drawing.Point(895, 90);
			this.btnShowMedicareAuthGroups.Name = "btnShowMedicareAuthGroups";
			this.btnShowMedicareAuthGroups.Size = new System.Drawing.Size(97, 22);
			this.btnShowMedicareAuthGroups.StyleController = this.LayoutControl1;
			this.btnShowMedicareAuthGroups.TabIndex = 14;
			this.btnShowMedicareAuthGroups.Text = "Show Medicare list";
			// 
			// LayoutControlItem11
			// 
			this.LayoutControlItem11.Control = this.btnShowMedicareAuthGroups;
			this.LayoutControlItem11.Location = new System.Drawing.Point(883, 78);
			this.LayoutControlItem11.Name = "LayoutControlItem11";
			this.LayoutControlItem11.Size = new System.Drawing.Size(101, 26);
			this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem11.TextVisible = false;
			// 
			// MedicareAuthGroups
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(1004, 583);
			this.Controls.Add(this.LayoutControl1);
			this.Name = "MedicareAuthGroups";
			this.Text = "Medicare Auth Group Report";
			((System.ComponentModel.ISupportInitialize)this.gvClaimingProviders).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdClaimingAuthGroupReport).EndInit();
			((System.ComponentModel.ISupportInitialize)this.AuthGroupReportDataBindingSource).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvClaimingAuthGroupReport).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvMPProviders).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdMPAuthGroupReport).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvMPAuthGroupReport).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.chkFilter.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciClaimingAuthGroups).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciVellalixAuthGroups).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
			this.ResumeLayout(false);
		}

        internal virtual DevExpress.XtraEditors.SimpleButton btnExcel
        {
            get
            {
				return _btnExcel;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.btnExcel_Click;
				if (_btnExcel is not null)
				{
					_btnExcel.Click -= eventHandler;
				}

				_btnExcel = value;
				if (_btnExcel is not null)
				{
					_btnExcel.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.LabelControl LabelControl1
        {
            get
            {
				return _LabelControl1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LabelControl1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnClose
        {
            get
            {
				return _btnClose;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.btnClose_Click;
				if (_btnClose is not null)
				{
					_btnClose.Click -= eventHandler;
				}

				_btnClose = value;
				if (_btnClose is not null)
				{
					_btnClose.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnPrint
        {
            get
            {
				return _btnPrint;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.btnPrint_Click;
				if (_btnPrint is not null)
				{
					_btnPrint.Click -= eventHandler;
				}

				_btnPrint = value;
				if (_btnPrint is not null)
				{
					_btnPrint.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
        {
            get
            {
				return _btnPrintPreview;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.btnPrintPreview_Click;
				if (_btnPrintPreview is not null)
				{
					_btnPrintPreview.Click -= eventHandler;
				}

				_btnPrintPreview = value;
				if (_btnPrintPreview is not null)
				{
					_btnPrintPreview.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdClaimingAuthGroupReport
        {
            get
            {
				return _grdClaimingAuthGroupReport;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_grdClaimingAuthGroupReport = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClaimingAuthGroupReport
        {
            get
            {
				return _gvClaimingAuthGroupReport;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				DevExpress.Utils.LayoutUpgradeEventHandler eventHandler = this.gvClaimingAuthGroupReport_LayoutUpgrade;
				if (_gvClaimingAuthGroupReport is not null)
				{
					_gvClaimingAuthGroupReport.LayoutUpgrade -= eventHandler;
				}

				_gvClaimingAuthGroupReport = value;
				if (_gvClaimingAuthGroupReport is not null)
				{
					_gvClaimingAuthGroupReport.LayoutUpgrade += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnLoad
        {
            get
            {
				return _btnLoad;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.btnLoad_Click;
				if (_btnLoad is not null)
				{
					_btnLoad.Click -= eventHandler;
				}

				_btnLoad = value;
				if (_btnLoad is not null)
				{
					_btnLoad.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
				return _LayoutControl1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControl1 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
				return _LayoutControlGroup1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlGroup1 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciClaimingAuthGroups
        {
            get
            {
				return _lciClaimingAuthGroups;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_lciClaimingAuthGroups = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
				return _LayoutControlItem2;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem2 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
				return _LayoutControlItem3;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem3 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
				return _LayoutControlItem4;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem4 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
				return _LayoutControlItem5;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem5 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
				return _LayoutControlItem6;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem6 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
				return _LayoutControlItem7;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem7 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
				return _EmptySpaceItem1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_EmptySpaceItem1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.CheckEdit chkFilter
        {
            get
            {
				return _chkFilter;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				EventHandler eventHandler = this.chkFilter_CheckedChanged;
				if (_chkFilter is not null)
				{
					_chkFilter.CheckedChanged -= eventHandler;
				}

				_chkFilter = value;
				if (_chkFilter is not null)
				{
					_chkFilter.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
				return _LayoutControlItem8;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_LayoutControlItem8 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
				return _EmptySpaceItem2;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_EmptySpaceItem2 = value;
			}
		}
		internal virtual System.Windows.Forms.BindingSource AuthGroupReportDataBindingSource
        {
            get
            {
				return _AuthGroupReportDataBindingSource;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_AuthGroupReportDataBindingSource = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClaimingProviders
        {
            get
            {
				return _gvClaimingProviders;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				DevExpress.Utils.LayoutUpgradeEventHandler eventHandler = this.gvClaimingProviders_LayoutUpgrade;
				if (_gvClaimingProviders is not null)
				{
					_gvClaimingProviders.LayoutUpgrade -= eventHandler;
				}

				_gvClaimingProviders = value;
				if (_gvClaimingProviders is not null)
				{
					_gvClaimingProviders.LayoutUpgrade += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colproviderNumber
        {
            get
            {
				return _colproviderNumber;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colproviderNumber = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colname1
        {
            get
            {
				return _colname1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colname1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colactive1
        {
            get
            {
				return _colactive1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colactive1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colid
        {
            get
            {
				return _colid;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colid = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colminorID
        {
            get
            {
				return _colminorID;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colminorID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colname
        {
            get
            {
				return _colname;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colname = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colactive
        {
            get
            {
				return _colactive;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colactive = value;
			}
		}
		internal virtual DevExpress.XtraGrid.GridControl grdMPAuthGroupReport
        {
            get
            {
				return _grdMPAuthGroupReport;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_grdMPAuthGroupReport = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvMPAuthGroupReport
        {
            get
            {
				return _gvMPAuthGroupReport;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_gvMPAuthGroupReport = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciVellalixAuthGroups
        {
            get
            {
				return _lciVellalixAuthGroups;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_lciVellalixAuthGroups = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvMPProviders
        {
            get
            {
				return _gvMPProviders;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_gvMPProviders = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colProviderDetailsGUID
        {
            get
            {
				return _colProviderDetailsGUID;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colProviderDetailsGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            get
            {
				return _GridColumn1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_GridColumn1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colProviderName
        {
            get
            {
				return _colProviderName;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colProviderName = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn3
        {
            get
            {
				return _GridColumn3;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_GridColumn3 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn4
        {
            get
            {
				return _GridColumn4;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_GridColumn4 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colProviderNumber1
        {
            get
            {
				return _colProviderNumber1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colProviderNumber1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colHealthFundGUID
        {
            get
            {
				return _colHealthFundGUID;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colHealthFundGUID = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn5
        {
            get
            {
				return _GridColumn5;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_GridColumn5 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn6
        {
            get
            {
				return _GridColumn6;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_GridColumn6 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colActive2
        {
            get
            {
				return _colActive2;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colActive2 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupId
        {
            get
            {
				return _colAuthGroupId;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colAuthGroupId = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colMinorId1
        {
            get
            {
				return _colMinorId1;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colMinorId1 = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupName
        {
            get
            {
				return _colAuthGroupName;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colAuthGroupName = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupActive
        {
            get
            {
				return _colAuthGroupActive;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colAuthGroupActive = value;
			}
		}
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colErrorStatus
        {
            get
            {
				return _colErrorStatus;
			}

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
				_colErrorStatus = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnFixErrors
		{
			get
			{
				return _btnFixErrors;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnFixErrors_Click;
				if (_btnFixErrors is not null)
				{
					_btnFixErrors.Click -= eventHandler;
				}

				_btnFixErrors = value;
				if (_btnFixErrors is not null)
				{
					_btnFixErrors.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
		{
			get
			{
				return _LayoutControlItem1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem1 = value;
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnCollapseAll
		{
			get
			{
				return _btnCollapseAll;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnCollapseAll_Click;
				if (_btnCollapseAll is not null)
				{
					_btnCollapseAll.Click -= eventHandler;
				}

				_btnCollapseAll = value;
				if (_btnCollapseAll is not null)
				{
					_btnCollapseAll.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnExpandAll
		{
			get
			{
				return _btnExpandAll;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnExpandAll_Click;
				if (_btnExpandAll is not null)
				{
					_btnExpandAll.Click -= eventHandler;
				}

				_btnExpandAll = value;
				if (_btnExpandAll is not null)
				{
					_btnExpandAll.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
		{
			get
			{
				return _LayoutControlItem9;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem9 = value;
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
		{
			get
			{
				return _LayoutControlItem10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem10 = value;
			}
		}
		internal virtual DevExpress.Utils.ToolTipController ToolTipController1
		{
			get
			{
				return _ToolTipController1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler eventHandler = this.ToolTipController1_GetActiveObjectInfo;
				if (_ToolTipController1 is not null)
				{
					_ToolTipController1.GetActiveObjectInfo -= eventHandler;
				}

				_ToolTipController1 = value;
				if (_ToolTipController1 is not null)
				{
					_ToolTipController1.GetActiveObjectInfo += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraEditors.SimpleButton btnShowMedicareAuthGroups
		{
			get
			{
				return _btnShowMedicareAuthGroups;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.btnShowMedicareAuthGroups_Click;
				if (_btnShowMedicareAuthGroups is not null)
				{
					_btnShowMedicareAuthGroups.Click -= eventHandler;
				}

				_btnShowMedicareAuthGroups = value;
				if (_btnShowMedicareAuthGroups is not null)
				{
					_btnShowMedicareAuthGroups.Click += eventHandler;
				}
			}
		}
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
		{
			get
			{
				return _LayoutControlItem11;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LayoutControlItem11 = value;
			}
		}

		public MedicareAuthGroups()
		{
			this.FormClosing += AuthGroups_FormClosing;
			this.Load += AuthGroups_Load;

			// This call is required by the Windows Form Designer.
			InitializeComponent();
			InitialiseFlyout();
			vellaLix.UI.MainForm.GridShowFindPanelAndDisableFilters(gvClaimingAuthGroupReport);
			// Add any initialization after the InitializeComponent() call
			presenter = new vellaLix.MPPresenter.MedicareAuthGroupsPresenter(this);
			this.lciClaimingAuthGroups.HideToCustomization();
			this.grdMPAuthGroupReport.ExternalRepository = My.MyProject.Forms.MainForm.mpPersistentRepository;
			this.colProviderName.ColumnEdit = this.grdMPAuthGroupReport.ExternalRepository.Items["ddUsersAll"];
		}

		private void AuthGroups_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			gvClaimingAuthGroupReport.SaveLayoutToRegistry(regKeyClaimingAuthGroupsReport);
		}

		private void AuthGroups_Load(object sender, EventArgs e)
		{
			_defaultClaimingLayout = new System.IO.MemoryStream();
			this.gvClaimingAuthGroupReport.SaveLayoutToStream(_defaultClaimingLayout);
			this.gvClaimingAuthGroupReport.RestoreLayoutFromRegistry(regKeyClaimingAuthGroupsReport);

			_defaultPelvaRioLayout = new System.IO.MemoryStream();
			this.gvMPAuthGroupReport.SaveLayoutToStream(_defaultPelvaRioLayout);
			this.gvMPAuthGroupReport.RestoreLayoutFromRegistry(regKeyMPAuthGroupsReport);
		}

		private void btnClose_Click(object sender, EventArgs e)
		{
			this.Close();
		}

		private void btnPrintPreview_Click(object sender, EventArgs e)
		{
			if (this.grdClaimingAuthGroupReport.IsPrintingAvailable)
				this.GetLink().ShowRibbonPreview(this.LookAndFeel);
			else
				DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
		}

		private DevExpress.XtraPrinting.PrintableComponentLink GetLink()
		{
			DevExpress.XtraPrinting.PrintingSystem ps = new DevExpress.XtraPrinting.PrintingSystem();
			DevExpress.XtraPrinting.PrintableComponentLink link = new DevExpress.XtraPrinting.PrintableComponentLink(ps);
			link.Component = this.grdClaimingAuthGroupReport;
			link.CreateMarginalHeaderArea += new DevExpress.XtraPrinting.CreateAreaEventHandler(this.PrintableComponentLink1_CreateMarginalHeaderArea);
			link.CreateMarginalFooterArea += new DevExpress.XtraPrinting.CreateAreaEventHandler(this.PrintableComponentLink1_CreateMarginalFooterArea);
			link.PaperKind = System.Drawing.Printing.PaperKind.A4;
			System.Drawing.Printing.Margins m = link.Margins;
			m.Left = 25;
			m.Right = 25;
			m.Top = 40;
			m.Bottom = 40;
			link.Landscape = true;
			link.CreateDocument();
			return link;
		}

		private void btnPrint_Click(object sender, EventArgs e)
		{
			if (this.grdClaimingAuthGroupReport.IsPrintingAvailable)
				this.GetLink().PrintDlg();
			else
				DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
		}

		private void PrintableComponentLink1_CreateMarginalHeaderArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
		{
			e.Graph.StringFormat = new DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Center);
			e.Graph.Font = new System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold);
			System.Drawing.RectangleF r = new System.Drawing.RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30);
			e.Graph.DrawString("Auth Group/Provider Report ", System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
		}

		private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
		{
			e.Graph.Font = e.Graph.DefaultFont;
			e.Graph.BackColor = System.Drawing.Color.Transparent;
			System.Drawing.RectangleF r = new System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height);
			DevExpress.XtraPrinting.PageInfoBrick pageOf = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Page {0} of {1}", System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
			pageOf.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far;
			pageOf.AutoWidth = true;
			DevExpress.XtraPrinting.PageInfoBrick pageof = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
			pageof.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near;
			pageof.AutoWidth = true;
		}

		private void btnExcel_Click(object sender, EventArgs e)
		{
			DevExpress.XtraPrinting.XlsxExportOptionsEx XlsxExportOptions1 = new DevExpress.XtraPrinting.XlsxExportOptionsEx();
            XlsxExportOptions1.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value;
			XlsxExportOptions1.ExportMode = DevExpress.XtraPrinting.XlsxExportMode.SingleFile;
			XlsxExportOptions1.ExportType = DevExpress.Export.ExportType.WYSIWYG;
			gvClaimingAuthGroupReport.OptionsPrint.ExpandAllDetails = true;
			vellaLix.UI.MainForm.ExportReportToExcel(this.gvClaimingAuthGroupReport, "AuthGroups", XlsxExportOptions1);
		}

		public PelvaRio.Reports.AuthGroupReportData ClaimingAuthGroupList
		{
			set
			{
				DevExpress.XtraGrid.GridControl c = this.grdClaimingAuthGroupReport;
				c.BeginUpdate();
				if (Information.IsNothing(value))
				{
					c.DataSource = null;
				}
				else
				{
					c.DataSource = value.items;
				}
				c.EndUpdate();
			}
		}

		public DevExpress.Xpo.XPCollection<vellaLix.Data.MedicareAuthGroup> MPAuthGroupList
		{
			get
			{
				return (DevExpress.Xpo.XPCollection<vellaLix.Data.MedicareAuthGroup>)this.grdMPAuthGroupReport.DataSource;
			}
			set
			{
				DevExpress.XtraGrid.GridControl c = this.grdMPAuthGroupReport;
				c.BeginUpdate();
				c.DataSource = value;
				c.EndUpdate();
			}
		}

		private void btnLoad_Click(object sender, EventArgs e)
		{
			if (!PelvaRio.Main.MedicareCertificateFound)
			{
				DevExpress.XtraEditors.XtraMessageBox.Show("No Medicare Certificate found on this system.", "Medicare Auth Group Report", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
			}
			try
			{
				My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
				this.ClaimingAuthGroupList = presenter.GetData();
				this.MPAuthGroupList = presenter.GetProviderData();
				this.gvClaimingAuthGroupReport.BestFitColumns();
				this.gvMPAuthGroupReport.BestFitColumns();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				var ex2 = ex;
				DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Error retrieving Auth Groups.{0}{1}", Constants.vbCrLf, ex2.Message), "Medicare Auth Group Report Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
				ProjectData.ClearProjectError();
			}
			finally
			{
				My.MyProject.Forms.MainForm.HideNewWaitDialog();
			}
		}

		private void chkFilter_CheckedChanged(object sender, EventArgs e)
		{
			this.gvClaimingAuthGroupReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
			this.gvMPAuthGroupReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
			if (chkFilter.Checked)
			{
				this.gvClaimingAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
				this.gvClaimingAuthGroupReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
                gvMPAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
                gvMPAuthGroupReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
            }
			else
			{
				this.gvClaimingAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
				this.gvClaimingAuthGroupReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
                gvMPAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                gvMPAuthGroupReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }
		}

		public int UserID
		{
			get
			{
				return My.MyApplication.CurrentUser.UserID;
			}
		}

		public void ShowFlyout()
		{
			_fp.FlyoutPanel1.ShowPopup();
		}

		public void InitialiseFlyout()
		{
			_fp = new ReportFlyoutWarning();
			_fp.FlyoutPanel1.OwnerControl = this.LayoutControl1;
			this.Controls.Add(_fp);
			_fp.FlyoutPanel1.HidePopup(true);
		}

		private void gvClaimingAuthGroupReport_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
		{
			_defaultClaimingLayout.Position = 0L;
			this.gvClaimingAuthGroupReport.RestoreLayoutFromStream(_defaultClaimingLayout);
		}

		private void gvClaimingProviders_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
		{
			_defaultPelvaRioLayout.Position = 0L;
			this.gvMPAuthGroupReport.RestoreLayoutFromStream(_defaultPelvaRioLayout);
		}

		private void btnExpandAll_Click(object sender, EventArgs e)
		{
			try
			{
				this.gvMPAuthGroupReport.BeginUpdate();
				{
					var withBlock = this.gvMPAuthGroupReport;
					int loopTo = this.gvMPAuthGroupReport.DataRowCount - 1;
					for (int i = 0; i <= loopTo; i++)
						withBlock.SetMasterRowExpanded(i, true);
				}
			}

			finally
			{
				this.gvMPAuthGroupReport.EndUpdate();
			}

			try
			{
				this.gvClaimingAuthGroupReport.BeginUpdate();
				{
					var withBlock1 = this.gvClaimingAuthGroupReport;
					int loopTo1 = this.gvClaimingAuthGroupReport.DataRowCount - 1;
					for (int i = 0; i <= loopTo1; i++)
						withBlock1.SetMasterRowExpanded(i, true);
				}
			}

			finally
			{
				this.gvClaimingAuthGroupReport.EndUpdate();
			}
		}

		private void btnCollapseAll_Click(object sender, EventArgs e)
		{
			this.gvMPAuthGroupReport.CollapseAllDetails();
			this.gvClaimingAuthGroupReport.CollapseAllDetails();
		}

		private void btnFixErrors_Click(object sender, EventArgs e)
		{
			DevExpress.XtraEditors.XtraMessageBox.Show(presenter.FixErrors(), "Fix Errors Results", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);
		}

		private void ToolTipController1_GetActiveObjectInfo(object sender, DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs e)
		{
			if (e.SelectedControl == grdMPAuthGroupReport)
			{
				var view = grdMPAuthGroupReport.FocusedView as DevExpress.XtraGrid.Views.Grid.GridView;
				var info = view.CalcHitInfo(e.ControlMousePosition);
				if (!Information.IsNothing(info.Column))
				{
					if (info.Column.Name.Equals("colErrorStatus") && info.InRowCell)
					{
						string text = view.GetRowCellDisplayText(info.RowHandle, info.Column);
						switch (text ?? "")
						{
							case "Mismatch":
                                {
                                    text = "The 'Mismatch' status occurs when the Providers record is Active in vellaLix, but Inactive at Medicare (or vice-versa)" + "\r\n" + "Clicking 'Fix Issues' will resolve this problem.";
                                    break;
                                }

                            case "Duplicate":
                                {
                                    text = "The 'Duplicate' status occurs when the Provider is included twice in the Auth Group" + "\r\n" + "Please go to Options > User Administration and remove the duplicate record.";
                                    break;
                                }

                            case "Missing":
                                {
                                    text = "The 'Missing' status occurs when the Providers record is in vellaLix, but not recorded at Medicare" + "\r\n" + "Clicking 'Fix Issues' will resolve this problem.";
                                    break;
                                }
                        }
						string id = info.RowHandle.ToString() + " - " + info.Column.ToString();
						e.Info = new DevExpress.Utils.ToolTipControlInfo(id, text, "Provider Details Issue", DevExpress.Utils.ToolTipIconType.Information);
						e.Info.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip;
					}
				}
			}
		}

		private void btnShowMedicareAuthGroups_Click(object sender, EventArgs e)
		{
			if (btnShowMedicareAuthGroups.Text.StartsWith("Show"))
			{
				this.lciClaimingAuthGroups.RestoreFromCustomization(this.lciVellalixAuthGroups, DevExpress.XtraLayout.Utils.InsertType.Bottom);
				btnShowMedicareAuthGroups.Text = "Hide Medicare list";
            }
			else if (btnShowMedicareAuthGroups.Text.StartsWith("Hide"))
			{
				this.lciClaimingAuthGroups.HideToCustomization();
				btnShowMedicareAuthGroups.Text = "Show Medicare list";
            }
		}
	}
}
