Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MedicareAuthGroups
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MedicareAuthGroups))
        Me.gvClaimingProviders = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colproviderNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colactive1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdClaimingAuthGroupReport = New DevExpress.XtraGrid.GridControl()
        Me.AuthGroupReportDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvClaimingAuthGroupReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colminorID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErrorStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMPProviders = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colProviderDetailsGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderNumber1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colActive2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMPAuthGroupReport = New DevExpress.XtraGrid.GridControl()
        Me.gvMPAuthGroupReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAuthGroupId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMinorId1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthGroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthGroupActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCollapseAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExpandAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFixErrors = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciClaimingAuthGroups = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciVellalixAuthGroups = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnShowMedicareAuthGroups = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.gvClaimingProviders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdClaimingAuthGroupReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuthGroupReportDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClaimingAuthGroupReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMPProviders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMPAuthGroupReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMPAuthGroupReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClaimingAuthGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVellalixAuthGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvClaimingProviders
        '
        Me.gvClaimingProviders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colproviderNumber, Me.colname1, Me.colactive1})
        Me.gvClaimingProviders.GridControl = Me.grdClaimingAuthGroupReport
        Me.gvClaimingProviders.Name = "gvClaimingProviders"
        Me.gvClaimingProviders.OptionsBehavior.Editable = False
        '
        'colproviderNumber
        '
        Me.colproviderNumber.Caption = "Provider Number"
        Me.colproviderNumber.FieldName = "providerNumber"
        Me.colproviderNumber.Name = "colproviderNumber"
        Me.colproviderNumber.Visible = True
        Me.colproviderNumber.VisibleIndex = 0
        '
        'colname1
        '
        Me.colname1.Caption = "Provider Name"
        Me.colname1.FieldName = "name"
        Me.colname1.Name = "colname1"
        Me.colname1.Visible = True
        Me.colname1.VisibleIndex = 1
        '
        'colactive1
        '
        Me.colactive1.Caption = "Active"
        Me.colactive1.FieldName = "active"
        Me.colactive1.Name = "colactive1"
        Me.colactive1.Visible = True
        Me.colactive1.VisibleIndex = 2
        '
        'grdClaimingAuthGroupReport
        '
        Me.grdClaimingAuthGroupReport.DataMember = "items"
        Me.grdClaimingAuthGroupReport.DataSource = Me.AuthGroupReportDataBindingSource
        GridLevelNode3.LevelTemplate = Me.gvClaimingProviders
        GridLevelNode3.RelationName = "providers"
        Me.grdClaimingAuthGroupReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        Me.grdClaimingAuthGroupReport.Location = New System.Drawing.Point(12, 132)
        Me.grdClaimingAuthGroupReport.MainView = Me.gvClaimingAuthGroupReport
        Me.grdClaimingAuthGroupReport.Name = "grdClaimingAuthGroupReport"
        Me.grdClaimingAuthGroupReport.ShowOnlyPredefinedDetails = True
        Me.grdClaimingAuthGroupReport.Size = New System.Drawing.Size(499, 439)
        Me.grdClaimingAuthGroupReport.TabIndex = 0
        Me.grdClaimingAuthGroupReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClaimingAuthGroupReport, Me.gvClaimingProviders})
        '
        'AuthGroupReportDataBindingSource
        '
        Me.AuthGroupReportDataBindingSource.DataSource = GetType(PelvaRio.Reports.AuthGroupReportData)
        '
        'gvClaimingAuthGroupReport
        '
        Me.gvClaimingAuthGroupReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colid, Me.colminorID, Me.colname, Me.colactive})
        Me.gvClaimingAuthGroupReport.CustomizationFormBounds = New System.Drawing.Rectangle(1072, 426, 208, 189)
        Me.gvClaimingAuthGroupReport.GridControl = Me.grdClaimingAuthGroupReport
        Me.gvClaimingAuthGroupReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "InvoiceAmount", Nothing, "{0:c}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", Nothing, "Qty: {0}")})
        Me.gvClaimingAuthGroupReport.Name = "gvClaimingAuthGroupReport"
        Me.gvClaimingAuthGroupReport.OptionsBehavior.Editable = False
        Me.gvClaimingAuthGroupReport.OptionsFind.AlwaysVisible = True
        Me.gvClaimingAuthGroupReport.OptionsLayout.LayoutVersion = "5.0"
        Me.gvClaimingAuthGroupReport.OptionsPrint.ExpandAllDetails = True
        Me.gvClaimingAuthGroupReport.OptionsPrint.PrintDetails = True
        Me.gvClaimingAuthGroupReport.OptionsView.EnableAppearanceEvenRow = True
        Me.gvClaimingAuthGroupReport.OptionsView.EnableAppearanceOddRow = True
        Me.gvClaimingAuthGroupReport.OptionsView.ShowAutoFilterRow = True
        Me.gvClaimingAuthGroupReport.OptionsView.ShowFooter = True
        Me.gvClaimingAuthGroupReport.ViewCaption = "Medicare Auth Group Report"
        '
        'colid
        '
        Me.colid.Caption = "Auth Group Id"
        Me.colid.FieldName = "id"
        Me.colid.Name = "colid"
        Me.colid.Visible = True
        Me.colid.VisibleIndex = 0
        '
        'colminorID
        '
        Me.colminorID.Caption = "Minor Id"
        Me.colminorID.FieldName = "minorID"
        Me.colminorID.Name = "colminorID"
        Me.colminorID.Visible = True
        Me.colminorID.VisibleIndex = 1
        '
        'colname
        '
        Me.colname.Caption = "Auth Group Name"
        Me.colname.FieldName = "name"
        Me.colname.Name = "colname"
        Me.colname.Visible = True
        Me.colname.VisibleIndex = 2
        '
        'colactive
        '
        Me.colactive.Caption = "Auth Group Active"
        Me.colactive.FieldName = "active"
        Me.colactive.Name = "colactive"
        Me.colactive.Visible = True
        Me.colactive.VisibleIndex = 3
        '
        'colErrorStatus
        '
        Me.colErrorStatus.AppearanceCell.Options.UseTextOptions = True
        Me.colErrorStatus.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colErrorStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.colErrorStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colErrorStatus.Caption = "Status"
        Me.colErrorStatus.FieldName = "ErrorStatus"
        Me.colErrorStatus.Image = My.Resources.Resources.information
        Me.colErrorStatus.Name = "colErrorStatus"
        Me.colErrorStatus.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[True]
        Me.colErrorStatus.ToolTip = """Mismatch"" means that the Active Status of the record is different at Medicare. C" &
    "licking ""Fix Issues"" will correct this."
        Me.colErrorStatus.Visible = True
        Me.colErrorStatus.VisibleIndex = 3
        '
        'gvMPProviders
        '
        Me.gvMPProviders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProviderDetailsGUID, Me.GridColumn1, Me.colProviderName, Me.GridColumn3, Me.GridColumn4, Me.colProviderNumber1, Me.colHealthFundGUID, Me.GridColumn5, Me.GridColumn6, Me.colActive2, Me.colErrorStatus})
        GridFormatRule1.Column = Me.colErrorStatus
        GridFormatRule1.ColumnApplyTo = Me.colErrorStatus
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Green Fill, Green Text"
        FormatConditionRuleValue1.Value1 = "OK"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.colErrorStatus
        GridFormatRule2.ColumnApplyTo = Me.colErrorStatus
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text"
        FormatConditionRuleValue2.Value1 = "Mismatch"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.colErrorStatus
        GridFormatRule3.ColumnApplyTo = Me.colErrorStatus
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.PredefinedName = "Red Fill, Red Text"
        FormatConditionRuleValue3.Value1 = "Missing"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.colErrorStatus
        GridFormatRule4.ColumnApplyTo = Me.colErrorStatus
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "Duplicate"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule4.StopIfTrue = True
        Me.gvMPProviders.FormatRules.Add(GridFormatRule1)
        Me.gvMPProviders.FormatRules.Add(GridFormatRule2)
        Me.gvMPProviders.FormatRules.Add(GridFormatRule3)
        Me.gvMPProviders.FormatRules.Add(GridFormatRule4)
        Me.gvMPProviders.GridControl = Me.grdMPAuthGroupReport
        Me.gvMPProviders.Name = "gvMPProviders"
        Me.gvMPProviders.OptionsBehavior.Editable = False
        Me.gvMPProviders.OptionsDetail.AllowExpandEmptyDetails = True
        Me.gvMPProviders.OptionsDetail.AllowZoomDetail = False
        Me.gvMPProviders.OptionsDetail.SmartDetailExpand = False
        Me.gvMPProviders.OptionsPrint.ExpandAllDetails = True
        Me.gvMPProviders.OptionsPrint.PrintDetails = True
        '
        'colProviderDetailsGUID
        '
        Me.colProviderDetailsGUID.FieldName = "ProviderDetailsGUID"
        Me.colProviderDetailsGUID.Name = "colProviderDetailsGUID"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "User!"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'colProviderName
        '
        Me.colProviderName.AppearanceHeader.Options.UseTextOptions = True
        Me.colProviderName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProviderName.Caption = "Provider Name"
        Me.colProviderName.FieldName = "User!Key"
        Me.colProviderName.Name = "colProviderName"
        Me.colProviderName.Visible = True
        Me.colProviderName.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "Location!"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "Location!Key"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'colProviderNumber1
        '
        Me.colProviderNumber1.FieldName = "ProviderNumber"
        Me.colProviderNumber1.Name = "colProviderNumber1"
        Me.colProviderNumber1.Visible = True
        Me.colProviderNumber1.VisibleIndex = 0
        '
        'colHealthFundGUID
        '
        Me.colHealthFundGUID.FieldName = "HealthFundGUID"
        Me.colHealthFundGUID.Name = "colHealthFundGUID"
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "MedicareAuthGroup!"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "MedicareAuthGroup!Key"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'colActive2
        '
        Me.colActive2.AppearanceHeader.Options.UseTextOptions = True
        Me.colActive2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colActive2.FieldName = "Active"
        Me.colActive2.Name = "colActive2"
        Me.colActive2.Visible = True
        Me.colActive2.VisibleIndex = 2
        '
        'grdMPAuthGroupReport
        '
        GridLevelNode1.LevelTemplate = Me.gvMPProviders
        GridLevelNode1.RelationName = "Providers"
        Me.grdMPAuthGroupReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdMPAuthGroupReport.Location = New System.Drawing.Point(515, 132)
        Me.grdMPAuthGroupReport.MainView = Me.gvMPAuthGroupReport
        Me.grdMPAuthGroupReport.Name = "grdMPAuthGroupReport"
        Me.grdMPAuthGroupReport.ShowOnlyPredefinedDetails = True
        Me.grdMPAuthGroupReport.Size = New System.Drawing.Size(477, 439)
        Me.grdMPAuthGroupReport.TabIndex = 10
        Me.grdMPAuthGroupReport.ToolTipController = Me.ToolTipController1
        Me.grdMPAuthGroupReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMPAuthGroupReport, Me.gvMPProviders})
        '
        'gvMPAuthGroupReport
        '
        Me.gvMPAuthGroupReport.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvMPAuthGroupReport.Appearance.Row.Options.UseBackColor = True
        Me.gvMPAuthGroupReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAuthGroupId, Me.colMinorId1, Me.colAuthGroupName, Me.colAuthGroupActive})
        Me.gvMPAuthGroupReport.GridControl = Me.grdMPAuthGroupReport
        Me.gvMPAuthGroupReport.Name = "gvMPAuthGroupReport"
        Me.gvMPAuthGroupReport.OptionsBehavior.Editable = False
        Me.gvMPAuthGroupReport.OptionsFind.AlwaysVisible = True
        Me.gvMPAuthGroupReport.OptionsPrint.ExpandAllDetails = True
        Me.gvMPAuthGroupReport.OptionsPrint.PrintDetails = True
        Me.gvMPAuthGroupReport.OptionsView.ShowAutoFilterRow = True
        Me.gvMPAuthGroupReport.OptionsView.ShowFooter = True
        '
        'colAuthGroupId
        '
        Me.colAuthGroupId.AppearanceCell.Options.UseTextOptions = True
        Me.colAuthGroupId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAuthGroupId.AppearanceHeader.Options.UseTextOptions = True
        Me.colAuthGroupId.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAuthGroupId.FieldName = "AuthGroupId"
        Me.colAuthGroupId.Name = "colAuthGroupId"
        Me.colAuthGroupId.Visible = True
        Me.colAuthGroupId.VisibleIndex = 0
        '
        'colMinorId1
        '
        Me.colMinorId1.FieldName = "MinorId"
        Me.colMinorId1.Name = "colMinorId1"
        Me.colMinorId1.Visible = True
        Me.colMinorId1.VisibleIndex = 1
        '
        'colAuthGroupName
        '
        Me.colAuthGroupName.FieldName = "AuthGroupName"
        Me.colAuthGroupName.Name = "colAuthGroupName"
        Me.colAuthGroupName.Visible = True
        Me.colAuthGroupName.VisibleIndex = 2
        '
        'colAuthGroupActive
        '
        Me.colAuthGroupActive.AppearanceHeader.Options.UseTextOptions = True
        Me.colAuthGroupActive.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAuthGroupActive.FieldName = "AuthGroupActive"
        Me.colAuthGroupActive.Name = "colAuthGroupActive"
        Me.colAuthGroupActive.Visible = True
        Me.colAuthGroupActive.VisibleIndex = 3
        '
        'ToolTipController1
        '
        Me.ToolTipController1.ShowBeak = True
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip
        '
        'btnLoad
        '
        Me.btnLoad.Image = My.Resources.Resources.invoice_clock_16
        Me.btnLoad.Location = New System.Drawing.Point(12, 55)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(172, 22)
        Me.btnLoad.StyleController = Me.LayoutControl1
        Me.btnLoad.TabIndex = 8
        Me.btnLoad.Text = "Display Auth Groups"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnShowMedicareAuthGroups)
        Me.LayoutControl1.Controls.Add(Me.btnCollapseAll)
        Me.LayoutControl1.Controls.Add(Me.btnExpandAll)
        Me.LayoutControl1.Controls.Add(Me.btnFixErrors)
        Me.LayoutControl1.Controls.Add(Me.grdMPAuthGroupReport)
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.btnLoad)
        Me.LayoutControl1.Controls.Add(Me.grdClaimingAuthGroupReport)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1004, 583)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Image = My.Resources.Resources.delete_16
        Me.btnCollapseAll.Location = New System.Drawing.Point(895, 64)
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Size = New System.Drawing.Size(97, 22)
        Me.btnCollapseAll.StyleController = Me.LayoutControl1
        Me.btnCollapseAll.TabIndex = 13
        Me.btnCollapseAll.Text = "Collapse all"
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Image = My.Resources.Resources.add_16
        Me.btnExpandAll.Location = New System.Drawing.Point(787, 64)
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Size = New System.Drawing.Size(104, 22)
        Me.btnExpandAll.StyleController = Me.LayoutControl1
        Me.btnExpandAll.TabIndex = 12
        Me.btnExpandAll.Text = "Expand all"
        '
        'btnFixErrors
        '
        Me.btnFixErrors.Image = My.Resources.Resources.ide_16x16
        Me.btnFixErrors.Location = New System.Drawing.Point(188, 55)
        Me.btnFixErrors.Name = "btnFixErrors"
        Me.btnFixErrors.Size = New System.Drawing.Size(167, 22)
        Me.btnFixErrors.StyleController = Me.LayoutControl1
        Me.btnFixErrors.TabIndex = 11
        Me.btnFixErrors.Text = "Fix Issues"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(657, 64)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(255, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 9
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(895, 38)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(97, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnExcel
        '
        Me.btnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(787, 38)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(104, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        Me.btnExcel.TabIndex = 7
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(895, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(97, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(343, 39)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Image = My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(787, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(104, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 2
        Me.btnPrintPreview.Text = "Preview"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkFilter
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(645, 52)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(259, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciClaimingAuthGroups, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.lciVellalixAuthGroups, Me.LayoutControlItem1, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1004, 583)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciClaimingAuthGroups
        '
        Me.lciClaimingAuthGroups.Control = Me.grdClaimingAuthGroupReport
        Me.lciClaimingAuthGroups.CustomizationFormText = "LayoutControlItem1"
        Me.lciClaimingAuthGroups.Location = New System.Drawing.Point(0, 104)
        Me.lciClaimingAuthGroups.Name = "lciClaimingAuthGroups"
        Me.lciClaimingAuthGroups.Size = New System.Drawing.Size(503, 459)
        Me.lciClaimingAuthGroups.Text = "Auth Group Info registered at claiming.com.au"
        Me.lciClaimingAuthGroups.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciClaimingAuthGroups.TextSize = New System.Drawing.Size(222, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(341, 43)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(347, 43)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnLoad
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(176, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnPrintPreview
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(775, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExcel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(775, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnPrint
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(883, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnClose
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(883, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(347, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(428, 104)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 69)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(347, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(347, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(347, 35)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciVellalixAuthGroups
        '
        Me.lciVellalixAuthGroups.Control = Me.grdMPAuthGroupReport
        Me.lciVellalixAuthGroups.Location = New System.Drawing.Point(503, 104)
        Me.lciVellalixAuthGroups.Name = "lciVellalixAuthGroups"
        Me.lciVellalixAuthGroups.Size = New System.Drawing.Size(481, 459)
        Me.lciVellalixAuthGroups.Text = "Auth Group Info in vellaLix"
        Me.lciVellalixAuthGroups.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciVellalixAuthGroups.TextSize = New System.Drawing.Size(222, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnFixErrors
        Me.LayoutControlItem1.Location = New System.Drawing.Point(176, 43)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(171, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnExpandAll
        Me.LayoutControlItem9.Location = New System.Drawing.Point(775, 52)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(108, 52)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnCollapseAll
        Me.LayoutControlItem10.Location = New System.Drawing.Point(883, 52)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'btnShowMedicareAuthGroups
        '
        Me.btnShowMedicareAuthGroups.Location = New System.Drawing.Point(895, 90)
        Me.btnShowMedicareAuthGroups.Name = "btnShowMedicareAuthGroups"
        Me.btnShowMedicareAuthGroups.Size = New System.Drawing.Size(97, 22)
        Me.btnShowMedicareAuthGroups.StyleController = Me.LayoutControl1
        Me.btnShowMedicareAuthGroups.TabIndex = 14
        Me.btnShowMedicareAuthGroups.Text = "Show Medicare list"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnShowMedicareAuthGroups
        Me.LayoutControlItem11.Location = New System.Drawing.Point(883, 78)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(101, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'MedicareAuthGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 583)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MedicareAuthGroups"
        Me.Text = "Medicare Auth Group Report"
        CType(Me.gvClaimingProviders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdClaimingAuthGroupReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuthGroupReportDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClaimingAuthGroupReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMPProviders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMPAuthGroupReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMPAuthGroupReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClaimingAuthGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVellalixAuthGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdClaimingAuthGroupReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClaimingAuthGroupReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciClaimingAuthGroups As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AuthGroupReportDataBindingSource As BindingSource
    Friend WithEvents gvClaimingProviders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colproviderNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colactive1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colminorID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMPAuthGroupReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMPAuthGroupReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciVellalixAuthGroups As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gvMPProviders As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colProviderDetailsGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderNumber1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colActive2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthGroupId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMinorId1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthGroupActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErrorStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnFixErrors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCollapseAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExpandAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents btnShowMedicareAuthGroups As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
