Namespace vellaLix.UI
Partial Class HealthPointClaimsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HealthPointClaimsReconciliation))
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.gvReconciliationClaims = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTerminalDateTime1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDateTime1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettlementDateTime1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResponseDateTime1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefTag1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimStatus1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalClaimAmount1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHFBenefitAmount1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHFResponceCode1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colText1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdAppClaimReport = New DevExpress.XtraGrid.GridControl()
        Me.gvAppClaimReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LnkEditInvoice = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colHealthFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefTag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettlementDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalClaimAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalRebateAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalGapAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReconciled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkReconciled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCreatePayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCSCSettlement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.chkGroupSession = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddNotes1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrintRight = New DevExpress.XtraEditors.SimpleButton()
        Me.ddMerchantID = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnReconcile = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCSV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintLeft = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.chkNonCSCClaims = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkUnpaidClaims = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCreatePayments = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkNonReconciledClaims = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.checkEditLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdNonexistentClaimsReport = New DevExpress.XtraGrid.GridControl()
        Me.gvNonexistentClaimsReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTerminalDateTime2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettlementDateTime2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResponseDateTime2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDateTime2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderId2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefTag2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStatus2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotalClaimAmount2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHFBenefitAmount2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHFResponseCode2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colText2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClaimReconciliationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.gvReconciliationClaims, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAppClaimReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppClaimReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LnkEditInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNonCSCClaims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkUnpaidClaims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNonReconciledClaims.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkEditLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdNonexistentClaimsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvNonexistentClaimsReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimReconciliationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvReconciliationClaims
        '
        Me.gvReconciliationClaims.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvReconciliationClaims.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gvReconciliationClaims.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvReconciliationClaims.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvReconciliationClaims.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvReconciliationClaims.Appearance.Row.Options.UseBackColor = True
        Me.gvReconciliationClaims.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTerminalDateTime1, Me.colTransactionDateTime1, Me.colSettlementDateTime1, Me.colResponseDateTime1, Me.colProviderID1, Me.colHealthFundID1, Me.colRefTag1, Me.colClaimStatus1, Me.colTotalClaimAmount1, Me.colHFBenefitAmount1, Me.colHFResponceCode1, Me.colText1})
        Me.gvReconciliationClaims.GridControl = Me.grdAppClaimReport
        Me.gvReconciliationClaims.Name = "gvReconciliationClaims"
        Me.gvReconciliationClaims.OptionsBehavior.ReadOnly = True
        Me.gvReconciliationClaims.OptionsCustomization.AllowSort = False
        Me.gvReconciliationClaims.OptionsDetail.ShowDetailTabs = False
        Me.gvReconciliationClaims.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvReconciliationClaims.OptionsView.ShowGroupPanel = False
        Me.gvReconciliationClaims.ViewCaption = "Reconciliation Claim"
        '
        'colTerminalDateTime1
        '
        Me.colTerminalDateTime1.Caption = "Terminal DateTime"
        Me.colTerminalDateTime1.DisplayFormat.FormatString = "d"
        Me.colTerminalDateTime1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTerminalDateTime1.FieldName = "terminaldatetime"
        Me.colTerminalDateTime1.Name = "colTerminalDateTime1"
        '
        'colTransactionDateTime1
        '
        Me.colTransactionDateTime1.Caption = "Transaction DateTime"
        Me.colTransactionDateTime1.DisplayFormat.FormatString = "d"
        Me.colTransactionDateTime1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTransactionDateTime1.FieldName = "transactiondatetime"
        Me.colTransactionDateTime1.Name = "colTransactionDateTime1"
        Me.colTransactionDateTime1.Visible = True
        Me.colTransactionDateTime1.VisibleIndex = 0
        '
        'colSettlementDateTime1
        '
        Me.colSettlementDateTime1.Caption = "Settlement DateTime"
        Me.colSettlementDateTime1.DisplayFormat.FormatString = "d"
        Me.colSettlementDateTime1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSettlementDateTime1.FieldName = "settlementdatetime"
        Me.colSettlementDateTime1.Name = "colSettlementDateTime1"
        Me.colSettlementDateTime1.Visible = True
        Me.colSettlementDateTime1.VisibleIndex = 1
        '
        'colResponseDateTime1
        '
        Me.colResponseDateTime1.Caption = "Response DateTime"
        Me.colResponseDateTime1.DisplayFormat.FormatString = "d"
        Me.colResponseDateTime1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colResponseDateTime1.FieldName = "responsedatetime"
        Me.colResponseDateTime1.Name = "colResponseDateTime1"
        '
        'colProviderID1
        '
        Me.colProviderID1.Caption = "Provider ID"
        Me.colProviderID1.FieldName = "providerid"
        Me.colProviderID1.Name = "colProviderID1"
        Me.colProviderID1.Visible = True
        Me.colProviderID1.VisibleIndex = 2
        '
        'colHealthFundID1
        '
        Me.colHealthFundID1.Caption = "Health Fund ID"
        Me.colHealthFundID1.FieldName = "privatehealthfundid"
        Me.colHealthFundID1.Name = "colHealthFundID1"
        Me.colHealthFundID1.Visible = True
        Me.colHealthFundID1.VisibleIndex = 3
        '
        'colRefTag1
        '
        Me.colRefTag1.Caption = "Ref Tag"
        Me.colRefTag1.FieldName = "reftag"
        Me.colRefTag1.Name = "colRefTag1"
        Me.colRefTag1.Visible = True
        Me.colRefTag1.VisibleIndex = 4
        '
        'colClaimStatus1
        '
        Me.colClaimStatus1.Caption = "Claim Status"
        Me.colClaimStatus1.FieldName = "status"
        Me.colClaimStatus1.Name = "colClaimStatus1"
        Me.colClaimStatus1.Visible = True
        Me.colClaimStatus1.VisibleIndex = 5
        '
        'colTotalClaimAmount1
        '
        Me.colTotalClaimAmount1.Caption = "Total Claim Amount"
        Me.colTotalClaimAmount1.DisplayFormat.FormatString = "c2"
        Me.colTotalClaimAmount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalClaimAmount1.FieldName = "totalclaimamount"
        Me.colTotalClaimAmount1.Name = "colTotalClaimAmount1"
        Me.colTotalClaimAmount1.Visible = True
        Me.colTotalClaimAmount1.VisibleIndex = 6
        '
        'colHFBenefitAmount1
        '
        Me.colHFBenefitAmount1.Caption = "Total Benefit Amount"
        Me.colHFBenefitAmount1.DisplayFormat.FormatString = "c2"
        Me.colHFBenefitAmount1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colHFBenefitAmount1.FieldName = "privatehealthfundtotalbenefitamount"
        Me.colHFBenefitAmount1.Name = "colHFBenefitAmount1"
        Me.colHFBenefitAmount1.Visible = True
        Me.colHFBenefitAmount1.VisibleIndex = 7
        '
        'colHFResponceCode1
        '
        Me.colHFResponceCode1.Caption = "HF Response Code"
        Me.colHFResponceCode1.FieldName = "privatehealthfundresponsecode"
        Me.colHFResponceCode1.Name = "colHFResponceCode1"
        Me.colHFResponceCode1.Visible = True
        Me.colHFResponceCode1.VisibleIndex = 8
        '
        'colText1
        '
        Me.colText1.Caption = "Info"
        Me.colText1.FieldName = "text"
        Me.colText1.Name = "colText1"
        Me.colText1.Visible = True
        Me.colText1.VisibleIndex = 9
        '
        'grdAppClaimReport
        '
        Me.grdAppClaimReport.DataMember = Nothing
        Me.grdAppClaimReport.EmbeddedNavigator.Buttons.Append.Visible = False
        GridLevelNode1.LevelTemplate = Me.gvReconciliationClaims
        GridLevelNode1.RelationName = "Level1"
        Me.grdAppClaimReport.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdAppClaimReport.Location = New System.Drawing.Point(24, 24)
        Me.grdAppClaimReport.MainView = Me.gvAppClaimReport
        Me.grdAppClaimReport.Name = "grdAppClaimReport"
        Me.grdAppClaimReport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkReconciled, Me.chkGroupSession, Me.ddNotes1, Me.ddClient, Me.LnkEditInvoice})
        Me.grdAppClaimReport.ShowOnlyPredefinedDetails = True
        Me.grdAppClaimReport.Size = New System.Drawing.Size(1040, 372)
        Me.grdAppClaimReport.TabIndex = 4
        Me.grdAppClaimReport.UseEmbeddedNavigator = True
        Me.grdAppClaimReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppClaimReport, Me.gvReconciliationClaims})
        Me.grdAppClaimReport.Visible = False
        '
        'gvAppClaimReport
        '
        Me.gvAppClaimReport.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvAppClaimReport.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvAppClaimReport.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gvAppClaimReport.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvAppClaimReport.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvAppClaimReport.ChildGridLevelName = "Level1"
        Me.gvAppClaimReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colClientGUID, Me.colPractitionerID, Me.colLocationID, Me.colGLGUID, Me.colGLID, Me.colHealthFund, Me.colHealthFundID, Me.colRefTag, Me.colTransactionDateTime, Me.colSettlementDateTime, Me.colTotalClaimAmount, Me.colTotalRebateAmount, Me.colTotalGapAmount, Me.colBalance, Me.colClaimStatus, Me.colReconciled, Me.colCreatePayment, Me.colCSCSettlement})
        Me.gvAppClaimReport.CustomizationFormBounds = New System.Drawing.Rectangle(1507, 438, 208, 189)
        Me.gvAppClaimReport.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridFormatRule1.Column = Me.colReconciled
        GridFormatRule1.ColumnApplyTo = Me.colReconciled
        GridFormatRule1.Name = "lhs_f0"
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.PredefinedName = "Green Fill"
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.colReconciled
        GridFormatRule2.ColumnApplyTo = Me.colReconciled
        GridFormatRule2.Name = "lhs_f1"
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.PredefinedName = "Red Fill"
        FormatConditionRuleValue2.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvAppClaimReport.FormatRules.Add(GridFormatRule1)
        Me.gvAppClaimReport.FormatRules.Add(GridFormatRule2)
        Me.gvAppClaimReport.GridControl = Me.grdAppClaimReport
        Me.gvAppClaimReport.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalClaimAmount", Nothing, "(Amount (General Ledger): SUM={0:0.00})")})
        Me.gvAppClaimReport.Images = Me.ImageCollection1
        Me.gvAppClaimReport.Name = "gvAppClaimReport"
        Me.gvAppClaimReport.OptionsLayout.LayoutVersion = "5.8"
        Me.gvAppClaimReport.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAppClaimReport.OptionsView.EnableAppearanceOddRow = True
        Me.gvAppClaimReport.OptionsView.ShowFooter = True
        '
        'colID
        '
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.ColumnEdit = Me.ddClient
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colClientGUID.OptionsColumn.ReadOnly = True
        Me.colClientGUID.Visible = True
        Me.colClientGUID.VisibleIndex = 0
        Me.colClientGUID.Width = 25
        '
        'ddClient
        '
        Me.ddClient.AutoHeight = False
        Me.ddClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ddClient.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Client", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddClient.DisplayMember = "ClientFirstLastName"
        Me.ddClient.Name = "ddClient"
        Me.ddClient.NullText = ""
        Me.ddClient.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ddClient.ValueMember = "ClientGUID"
        '
        'colPractitionerID
        '
        Me.colPractitionerID.Caption = "Practitioner"
        Me.colPractitionerID.FieldName = "GLPractitionerID"
        Me.colPractitionerID.Name = "colPractitionerID"
        Me.colPractitionerID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colPractitionerID.OptionsColumn.ReadOnly = True
        Me.colPractitionerID.Visible = True
        Me.colPractitionerID.VisibleIndex = 1
        Me.colPractitionerID.Width = 30
        '
        'colLocationID
        '
        Me.colLocationID.Caption = "Location"
        Me.colLocationID.FieldName = "GLLocationID"
        Me.colLocationID.Name = "colLocationID"
        Me.colLocationID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colLocationID.OptionsColumn.ReadOnly = True
        Me.colLocationID.Visible = True
        Me.colLocationID.VisibleIndex = 2
        Me.colLocationID.Width = 20
        '
        'colGLGUID
        '
        Me.colGLGUID.FieldName = "GLGUID"
        Me.colGLGUID.Name = "colGLGUID"
        Me.colGLGUID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colGLGUID.OptionsColumn.ReadOnly = True
        Me.colGLGUID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colGLID
        '
        Me.colGLID.Caption = "Invoice ID"
        Me.colGLID.ColumnEdit = Me.LnkEditInvoice
        Me.colGLID.FieldName = "GLID"
        Me.colGLID.Name = "colGLID"
        Me.colGLID.OptionsColumn.ReadOnly = True
        Me.colGLID.Visible = True
        Me.colGLID.VisibleIndex = 3
        Me.colGLID.Width = 20
        '
        'LnkEditInvoice
        '
        Me.LnkEditInvoice.AutoHeight = False
        Me.LnkEditInvoice.Name = "LnkEditInvoice"
        Me.LnkEditInvoice.SingleClick = True
        '
        'colHealthFund
        '
        Me.colHealthFund.Caption = "Health Fund"
        Me.colHealthFund.FieldName = "HealthFundName"
        Me.colHealthFund.Name = "colHealthFund"
        Me.colHealthFund.OptionsColumn.ReadOnly = True
        Me.colHealthFund.Visible = True
        Me.colHealthFund.VisibleIndex = 4
        Me.colHealthFund.Width = 37
        '
        'colHealthFundID
        '
        Me.colHealthFundID.Caption = "HealthFund ID"
        Me.colHealthFundID.FieldName = "HealthFundID"
        Me.colHealthFundID.Name = "colHealthFundID"
        Me.colHealthFundID.OptionsColumn.ReadOnly = True
        Me.colHealthFundID.Visible = True
        Me.colHealthFundID.VisibleIndex = 5
        Me.colHealthFundID.Width = 37
        '
        'colRefTag
        '
        Me.colRefTag.Caption = "Ref Tag"
        Me.colRefTag.FieldName = "TransactionID"
        Me.colRefTag.Name = "colRefTag"
        Me.colRefTag.OptionsColumn.ReadOnly = True
        Me.colRefTag.Visible = True
        Me.colRefTag.VisibleIndex = 6
        Me.colRefTag.Width = 51
        '
        'colTransactionDateTime
        '
        Me.colTransactionDateTime.Caption = "Transaction Date"
        Me.colTransactionDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
        Me.colTransactionDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colTransactionDateTime.FieldName = "TransactionDateTime"
        Me.colTransactionDateTime.Name = "colTransactionDateTime"
        Me.colTransactionDateTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colTransactionDateTime.OptionsColumn.ReadOnly = True
        Me.colTransactionDateTime.Visible = True
        Me.colTransactionDateTime.VisibleIndex = 7
        Me.colTransactionDateTime.Width = 51
        '
        'colSettlementDateTime
        '
        Me.colSettlementDateTime.Caption = "Settlement Date Time"
        Me.colSettlementDateTime.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colSettlementDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colSettlementDateTime.FieldName = "SettlementDateTime"
        Me.colSettlementDateTime.Name = "colSettlementDateTime"
        Me.colSettlementDateTime.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colSettlementDateTime.OptionsColumn.ReadOnly = True
        Me.colSettlementDateTime.Width = 50
        '
        'colTotalClaimAmount
        '
        Me.colTotalClaimAmount.Caption = "Total Claim Amount"
        Me.colTotalClaimAmount.DisplayFormat.FormatString = "c2"
        Me.colTotalClaimAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalClaimAmount.FieldName = "TotalClaimAmount"
        Me.colTotalClaimAmount.Name = "colTotalClaimAmount"
        Me.colTotalClaimAmount.OptionsColumn.ReadOnly = True
        Me.colTotalClaimAmount.Visible = True
        Me.colTotalClaimAmount.VisibleIndex = 8
        Me.colTotalClaimAmount.Width = 71
        '
        'colTotalRebateAmount
        '
        Me.colTotalRebateAmount.Caption = "Rebate Amount"
        Me.colTotalRebateAmount.DisplayFormat.FormatString = "c2"
        Me.colTotalRebateAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalRebateAmount.FieldName = "TotalRebateAmount"
        Me.colTotalRebateAmount.Name = "colTotalRebateAmount"
        Me.colTotalRebateAmount.OptionsColumn.ReadOnly = True
        Me.colTotalRebateAmount.Visible = True
        Me.colTotalRebateAmount.VisibleIndex = 9
        Me.colTotalRebateAmount.Width = 37
        '
        'colTotalGapAmount
        '
        Me.colTotalGapAmount.Caption = "Gap Amount"
        Me.colTotalGapAmount.DisplayFormat.FormatString = "c2"
        Me.colTotalGapAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalGapAmount.FieldName = "TotalGapAmount"
        Me.colTotalGapAmount.Name = "colTotalGapAmount"
        Me.colTotalGapAmount.OptionsColumn.ReadOnly = True
        Me.colTotalGapAmount.Visible = True
        Me.colTotalGapAmount.VisibleIndex = 10
        Me.colTotalGapAmount.Width = 39
        '
        'colBalance
        '
        Me.colBalance.Caption = "Balance Amount"
        Me.colBalance.DisplayFormat.FormatString = "c2"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.ReadOnly = True
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 11
        Me.colBalance.Width = 40
        '
        'colClaimStatus
        '
        Me.colClaimStatus.Caption = "Claim Status"
        Me.colClaimStatus.FieldName = "ClaimStatus"
        Me.colClaimStatus.Name = "colClaimStatus"
        Me.colClaimStatus.OptionsColumn.ReadOnly = True
        Me.colClaimStatus.Visible = True
        Me.colClaimStatus.VisibleIndex = 12
        Me.colClaimStatus.Width = 27
        '
        'colReconciled
        '
        Me.colReconciled.Caption = "Reconciled"
        Me.colReconciled.ColumnEdit = Me.chkReconciled
        Me.colReconciled.FieldName = "Reconciled"
        Me.colReconciled.Name = "colReconciled"
        Me.colReconciled.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colReconciled.OptionsColumn.ReadOnly = True
        Me.colReconciled.Width = 27
        '
        'chkReconciled
        '
        Me.chkReconciled.AutoHeight = False
        Me.chkReconciled.Caption = "Check"
        Me.chkReconciled.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.chkReconciled.Name = "chkReconciled"
        '
        'colCreatePayment
        '
        Me.colCreatePayment.Caption = "Create Payment"
        Me.colCreatePayment.FieldName = "CreatePayment"
        Me.colCreatePayment.Name = "colCreatePayment"
        Me.colCreatePayment.Width = 50
        '
        'colCSCSettlement
        '
        Me.colCSCSettlement.Caption = "CSC Settlement"
        Me.colCSCSettlement.FieldName = "CSCSettlement"
        Me.colCSCSettlement.Name = "colCSCSettlement"
        Me.colCSCSettlement.OptionsColumn.ReadOnly = True
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'chkGroupSession
        '
        Me.chkGroupSession.AutoHeight = False
        Me.chkGroupSession.Caption = "Check"
        Me.chkGroupSession.Name = "chkGroupSession"
        Me.chkGroupSession.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'ddNotes1
        '
        Me.ddNotes1.AutoHeight = False
        Me.ddNotes1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddNotes1.Name = "ddNotes1"
        Me.ddNotes1.PopupFormMinSize = New System.Drawing.Size(100, 0)
        Me.ddNotes1.ReadOnly = True
        Me.ddNotes1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ddNotes1.ShowIcon = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl1)
        Me.SplitContainerControl1.Panel1.MinSize = 75
        Me.SplitContainerControl1.Panel1.Text = "Appointment Summary Report"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LayoutControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1092, 515)
        Me.SplitContainerControl1.SplitterPosition = 86
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.btnPrintRight)
        Me.LayoutControl1.Controls.Add(Me.ddMerchantID)
        Me.LayoutControl1.Controls.Add(Me.btnReconcile)
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnCSV)
        Me.LayoutControl1.Controls.Add(Me.btnPrintLeft)
        Me.LayoutControl1.Controls.Add(Me.btnSaveLayout)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.chkNonCSCClaims)
        Me.LayoutControl1.Controls.Add(Me.ChkUnpaidClaims)
        Me.LayoutControl1.Controls.Add(Me.btnCreatePayments)
        Me.LayoutControl1.Controls.Add(Me.btnGo)
        Me.LayoutControl1.Controls.Add(Me.chkNonReconciledClaims)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(290, 148, 250, 350))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1088, 86)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPrintRight
        '
        Me.btnPrintRight.Location = New System.Drawing.Point(988, 12)
        Me.btnPrintRight.Name = "btnPrintRight"
        Me.btnPrintRight.Size = New System.Drawing.Size(71, 22)
        Me.btnPrintRight.StyleController = Me.LayoutControl1
        Me.btnPrintRight.TabIndex = 4
        Me.btnPrintRight.Text = "Print Right"
        Me.btnPrintRight.Visible = False
        '
        'ddMerchantID
        '
        Me.ddMerchantID.Location = New System.Drawing.Point(124, 64)
        Me.ddMerchantID.Name = "ddMerchantID"
        Me.ddMerchantID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddMerchantID.Size = New System.Drawing.Size(183, 20)
        Me.ddMerchantID.StyleController = Me.LayoutControl1
        Me.ddMerchantID.TabIndex = 8
        '
        'btnReconcile
        '
        Me.btnReconcile.Location = New System.Drawing.Point(461, 12)
        Me.btnReconcile.Name = "btnReconcile"
        Me.btnReconcile.Size = New System.Drawing.Size(373, 22)
        Me.btnReconcile.StyleController = Me.LayoutControl1
        Me.btnReconcile.TabIndex = 6
        Me.btnReconcile.Text = "Reconcile"
        Me.btnReconcile.Visible = False
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(311, 61)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(146, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 14
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(124, 12)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteFrom.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteFrom.Size = New System.Drawing.Size(183, 22)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(921, 64)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(138, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        '
        'btnCSV
        '
        Me.btnCSV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCSV.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCSV.Location = New System.Drawing.Point(921, 38)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(138, 22)
        Me.btnCSV.StyleController = Me.LayoutControl1
        Me.btnCSV.TabIndex = 7
        Me.btnCSV.Text = "Export to CSV"
        '
        'btnPrintLeft
        '
        Me.btnPrintLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintLeft.Location = New System.Drawing.Point(921, 12)
        Me.btnPrintLeft.Name = "btnPrintLeft"
        Me.btnPrintLeft.Size = New System.Drawing.Size(63, 22)
        Me.btnPrintLeft.StyleController = Me.LayoutControl1
        Me.btnPrintLeft.TabIndex = 3
        Me.btnPrintLeft.Text = "Print"
        '
        'btnSaveLayout
        '
        Me.btnSaveLayout.Location = New System.Drawing.Point(433, 8)
        Me.btnSaveLayout.Name = "btnSaveLayout"
        Me.btnSaveLayout.Size = New System.Drawing.Size(152, 22)
        Me.btnSaveLayout.StyleController = Me.LayoutControl1
        Me.btnSaveLayout.TabIndex = 1
        Me.btnSaveLayout.Text = "Save Report Layout"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Location = New System.Drawing.Point(913, 12)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(73, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 1
        Me.btnPrintPreview.Text = "Preview"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(124, 38)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("dteTo.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteTo.Size = New System.Drawing.Size(183, 22)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 5
        '
        'chkNonCSCClaims
        '
        Me.chkNonCSCClaims.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNonCSCClaims.Location = New System.Drawing.Point(461, 38)
        Me.chkNonCSCClaims.Name = "chkNonCSCClaims"
        Me.chkNonCSCClaims.Properties.Caption = "Non CSC Claims"
        Me.chkNonCSCClaims.Size = New System.Drawing.Size(181, 19)
        Me.chkNonCSCClaims.StyleController = Me.LayoutControl1
        Me.chkNonCSCClaims.TabIndex = 12
        Me.chkNonCSCClaims.Visible = False
        '
        'ChkUnpaidClaims
        '
        Me.ChkUnpaidClaims.Location = New System.Drawing.Point(311, 38)
        Me.ChkUnpaidClaims.Name = "ChkUnpaidClaims"
        Me.ChkUnpaidClaims.Properties.Caption = "Unpaid Claims"
        Me.ChkUnpaidClaims.Size = New System.Drawing.Size(146, 19)
        Me.ChkUnpaidClaims.StyleController = Me.LayoutControl1
        Me.ChkUnpaidClaims.TabIndex = 10
        '
        'btnCreatePayments
        '
        Me.btnCreatePayments.Location = New System.Drawing.Point(461, 61)
        Me.btnCreatePayments.Name = "btnCreatePayments"
        Me.btnCreatePayments.Size = New System.Drawing.Size(181, 22)
        Me.btnCreatePayments.StyleController = Me.LayoutControl1
        Me.btnCreatePayments.TabIndex = 9
        Me.btnCreatePayments.Text = "Create Payments"
        Me.btnCreatePayments.Visible = False
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(311, 12)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(146, 22)
        Me.btnGo.StyleController = Me.LayoutControl1
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Load"
        '
        'chkNonReconciledClaims
        '
        Me.chkNonReconciledClaims.Location = New System.Drawing.Point(646, 38)
        Me.chkNonReconciledClaims.Name = "chkNonReconciledClaims"
        Me.chkNonReconciledClaims.Properties.Caption = "Non reconciled Claims"
        Me.chkNonReconciledClaims.Size = New System.Drawing.Size(125, 19)
        Me.chkNonReconciledClaims.StyleController = Me.LayoutControl1
        Me.chkNonReconciledClaims.TabIndex = 13
        Me.chkNonReconciledClaims.Visible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnSaveLayout
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(163, 35)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPrintPreview
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(901, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(77, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem7, Me.LayoutControlItem20, Me.EmptySpaceItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem6, Me.LayoutControlItem2, Me.LayoutControlItem15, Me.checkEditLayout, Me.LayoutControlItem16, Me.LayoutControlItem11, Me.LayoutControlItem17})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1071, 121)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFrom
        Me.LayoutControlItem1.CustomizationFormText = "From..."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(299, 26)
        Me.LayoutControlItem1.Text = "Transaction From Date"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnClose
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(909, 52)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(142, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnPrintLeft
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(909, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(67, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnCSV
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(909, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(142, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddMerchantID
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem10.Text = "Merchant ID"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnPrintRight
        Me.LayoutControlItem12.Location = New System.Drawing.Point(976, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        Me.LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.dteTo
        Me.LayoutControlItem13.CustomizationFormText = "From..."
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(299, 26)
        Me.LayoutControlItem13.Text = "Transaction To Date"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(109, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(763, 26)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(63, 75)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnGo
        Me.LayoutControlItem20.Location = New System.Drawing.Point(299, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(826, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 101)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 101)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(83, 101)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(299, 25)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(909, 78)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(142, 23)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnReconcile
        Me.LayoutControlItem2.Location = New System.Drawing.Point(449, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(377, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkNonCSCClaims
        Me.LayoutControlItem15.Location = New System.Drawing.Point(449, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(185, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        Me.LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'checkEditLayout
        '
        Me.checkEditLayout.Control = Me.chkNonReconciledClaims
        Me.checkEditLayout.Location = New System.Drawing.Point(634, 26)
        Me.checkEditLayout.Name = "checkEditLayout"
        Me.checkEditLayout.Size = New System.Drawing.Size(129, 75)
        Me.checkEditLayout.TextSize = New System.Drawing.Size(0, 0)
        Me.checkEditLayout.TextVisible = False
        Me.checkEditLayout.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ChkUnpaidClaims
        Me.LayoutControlItem16.Location = New System.Drawing.Point(299, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkFilter
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(299, 49)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(150, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(150, 52)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnCreatePayments
        Me.LayoutControlItem17.Location = New System.Drawing.Point(449, 49)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(185, 52)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        Me.LayoutControlItem17.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.grdNonexistentClaimsReport)
        Me.LayoutControl2.Controls.Add(Me.grdAppClaimReport)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1088, 420)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdNonexistentClaimsReport
        '
        Me.grdNonexistentClaimsReport.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.grdNonexistentClaimsReport.Location = New System.Drawing.Point(24, 24)
        Me.grdNonexistentClaimsReport.MainView = Me.gvNonexistentClaimsReport
        Me.grdNonexistentClaimsReport.Margin = New System.Windows.Forms.Padding(2)
        Me.grdNonexistentClaimsReport.Name = "grdNonexistentClaimsReport"
        Me.grdNonexistentClaimsReport.Size = New System.Drawing.Size(1040, 372)
        Me.grdNonexistentClaimsReport.TabIndex = 5
        Me.grdNonexistentClaimsReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNonexistentClaimsReport})
        '
        'gvNonexistentClaimsReport
        '
        Me.gvNonexistentClaimsReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTerminalDateTime2, Me.colSettlementDateTime2, Me.colResponseDateTime2, Me.colTransactionDateTime2, Me.colProviderId2, Me.colHealthFundID2, Me.colRefTag2, Me.ColStatus2, Me.colTotalClaimAmount2, Me.colHFBenefitAmount2, Me.colHFResponseCode2, Me.colText2})
        Me.gvNonexistentClaimsReport.GridControl = Me.grdNonexistentClaimsReport
        Me.gvNonexistentClaimsReport.Name = "gvNonexistentClaimsReport"
        '
        'colTerminalDateTime2
        '
        Me.colTerminalDateTime2.Caption = "Terminal DateTime"
        Me.colTerminalDateTime2.DisplayFormat.FormatString = "d"
        Me.colTerminalDateTime2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTerminalDateTime2.FieldName = "terminaldatetime"
        Me.colTerminalDateTime2.Name = "colTerminalDateTime2"
        Me.colTerminalDateTime2.Visible = True
        Me.colTerminalDateTime2.VisibleIndex = 0
        '
        'colSettlementDateTime2
        '
        Me.colSettlementDateTime2.Caption = "Settlement DateTime"
        Me.colSettlementDateTime2.DisplayFormat.FormatString = "d"
        Me.colSettlementDateTime2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSettlementDateTime2.FieldName = "settlementdatetime"
        Me.colSettlementDateTime2.Name = "colSettlementDateTime2"
        Me.colSettlementDateTime2.Visible = True
        Me.colSettlementDateTime2.VisibleIndex = 1
        '
        'colResponseDateTime2
        '
        Me.colResponseDateTime2.Caption = "Response DateTime"
        Me.colResponseDateTime2.DisplayFormat.FormatString = "d"
        Me.colResponseDateTime2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colResponseDateTime2.FieldName = "responsedatetime"
        Me.colResponseDateTime2.Name = "colResponseDateTime2"
        Me.colResponseDateTime2.Visible = True
        Me.colResponseDateTime2.VisibleIndex = 2
        '
        'colTransactionDateTime2
        '
        Me.colTransactionDateTime2.Caption = "Transaction DateTime"
        Me.colTransactionDateTime2.DisplayFormat.FormatString = "d"
        Me.colTransactionDateTime2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTransactionDateTime2.FieldName = "transactiondatetime"
        Me.colTransactionDateTime2.Name = "colTransactionDateTime2"
        Me.colTransactionDateTime2.Visible = True
        Me.colTransactionDateTime2.VisibleIndex = 3
        '
        'colProviderId2
        '
        Me.colProviderId2.Caption = "Provider Id"
        Me.colProviderId2.FieldName = "providerid"
        Me.colProviderId2.Name = "colProviderId2"
        Me.colProviderId2.Visible = True
        Me.colProviderId2.VisibleIndex = 4
        '
        'colHealthFundID2
        '
        Me.colHealthFundID2.Caption = "Health Fund ID"
        Me.colHealthFundID2.FieldName = "privatehealthfundid"
        Me.colHealthFundID2.Name = "colHealthFundID2"
        Me.colHealthFundID2.Visible = True
        Me.colHealthFundID2.VisibleIndex = 5
        '
        'colRefTag2
        '
        Me.colRefTag2.Caption = "Ref Tag"
        Me.colRefTag2.FieldName = "reftag"
        Me.colRefTag2.Name = "colRefTag2"
        Me.colRefTag2.Visible = True
        Me.colRefTag2.VisibleIndex = 6
        '
        'ColStatus2
        '
        Me.ColStatus2.Caption = "Claim Status"
        Me.ColStatus2.FieldName = "status"
        Me.ColStatus2.Name = "ColStatus2"
        Me.ColStatus2.Visible = True
        Me.ColStatus2.VisibleIndex = 7
        '
        'colTotalClaimAmount2
        '
        Me.colTotalClaimAmount2.Caption = "Total Claim Amount"
        Me.colTotalClaimAmount2.DisplayFormat.FormatString = "c2"
        Me.colTotalClaimAmount2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalClaimAmount2.FieldName = "totalclaimamount"
        Me.colTotalClaimAmount2.Name = "colTotalClaimAmount2"
        Me.colTotalClaimAmount2.Visible = True
        Me.colTotalClaimAmount2.VisibleIndex = 8
        '
        'colHFBenefitAmount2
        '
        Me.colHFBenefitAmount2.Caption = "Total Benefit Amount"
        Me.colHFBenefitAmount2.DisplayFormat.FormatString = "c2"
        Me.colHFBenefitAmount2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colHFBenefitAmount2.FieldName = "privatehealthfundtotalbenefitamount"
        Me.colHFBenefitAmount2.Name = "colHFBenefitAmount2"
        Me.colHFBenefitAmount2.Visible = True
        Me.colHFBenefitAmount2.VisibleIndex = 9
        '
        'colHFResponseCode2
        '
        Me.colHFResponseCode2.Caption = "HF Response Code"
        Me.colHFResponseCode2.FieldName = "privatehealthfundresponsecode"
        Me.colHFResponseCode2.Name = "colHFResponseCode2"
        Me.colHFResponseCode2.Visible = True
        Me.colHFResponseCode2.VisibleIndex = 10
        '
        'colText2
        '
        Me.colText2.Caption = "Info"
        Me.colText2.FieldName = "text"
        Me.colText2.Name = "colText2"
        Me.colText2.Visible = True
        Me.colText2.VisibleIndex = 11
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1088, 420)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1068, 400)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1044, 376)
        Me.LayoutControlGroup3.Text = "HealhPoint Claims"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdAppClaimReport
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1044, 376)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1044, 376)
        Me.LayoutControlGroup4.Text = "Non-existent Claims"
        Me.LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.grdNonexistentClaimsReport
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1044, 376)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'ClaimReconciliationBindingSource
        '
        Me.ClaimReconciliationBindingSource.DataSource = GetType(TelriRa.reconciliationdetailTransaction)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(646, 52)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(275, 49)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(175, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(147, 124)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(133, 92)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("DateEdit2.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.DateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Size = New System.Drawing.Size(926, 22)
        Me.DateEdit2.TabIndex = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.DateEdit2
        Me.LayoutControlItem14.CustomizationFormText = "From..."
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(1051, 26)
        Me.LayoutControlItem14.Text = "Reconciliation From Date"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(118, 13)
        '
        'SqlDataSource1
        '
        Me.SqlDataSource1.Name = "SqlDataSource1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(850, 120)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(542, 32)
        Me.SimpleButton1.TabIndex = 14
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.SimpleButton1
        Me.LayoutControlItem19.Location = New System.Drawing.Point(667, 101)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(712, 38)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(161, 19)
        '
        'HealthPointClaimsReconciliation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1092, 515)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "HealthPointClaimsReconciliation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HealthPoint Claims"
        CType(Me.gvReconciliationClaims, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAppClaimReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppClaimReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LnkEditInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReconciled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGroupSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNonCSCClaims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkUnpaidClaims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNonReconciledClaims.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkEditLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdNonexistentClaimsReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvNonexistentClaimsReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimReconciliationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
