Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MBSView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MBSView))
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubItemNum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSubHeading = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFeeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNewItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnaesChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptorChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFeeChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNChange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNCap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBenefitStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFeeStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colScheduleFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBasicUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNCapAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEMSNChangeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptionStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQFEStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQFEEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDerivedFeeStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDerivedFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefit100 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefit75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefit85 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnaes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGetMBS = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdateProducts = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddDescription = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataMember = Nothing
        Me.MaintenanceGridControl.DataSource = Me.XpCollection1
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(12, 12)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoCurrency, Me.ddDescription})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(936, 328)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(vellaLix.Data.MBS)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemNum, Me.colDescription, Me.colSubItemNum, Me.colItemStartDate, Me.colItemEndDate, Me.colCategory, Me.colGroup, Me.colSubGroup, Me.colSubHeading, Me.colItemType, Me.colFeeType, Me.colProviderType, Me.colNewItem, Me.colItemChange, Me.colAnaesChange, Me.colDescriptorChange, Me.colFeeChange, Me.colEMSNChange, Me.colEMSNCap, Me.colBenefitType, Me.colBenefitStartDate, Me.colFeeStartDate, Me.colScheduleFee, Me.colBasicUnits, Me.colEMSNStartDate, Me.colEMSNEndDate, Me.colEMSNCapAmount, Me.colEMSNChangeDate, Me.colDescriptionStartDate, Me.colQFEStartDate, Me.colQFEEndDate, Me.colDerivedFeeStartDate, Me.colDerivedFee, Me.colBenefit100, Me.colBenefit75, Me.colBenefit85, Me.colAnaes})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsLayout.LayoutVersion = "5.0"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        '
        'colItemNum
        '
        Me.colItemNum.FieldName = "ItemNum"
        Me.colItemNum.Name = "colItemNum"
        Me.colItemNum.OptionsColumn.AllowEdit = False
        Me.colItemNum.Visible = True
        Me.colItemNum.VisibleIndex = 0
        Me.colItemNum.Width = 87
        '
        'colDescription
        '
        Me.colDescription.ColumnEdit = Me.ddDescription
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        Me.colDescription.Width = 208
        '
        'colSubItemNum
        '
        Me.colSubItemNum.FieldName = "SubItemNum"
        Me.colSubItemNum.Name = "colSubItemNum"
        Me.colSubItemNum.Width = 20
        '
        'colItemStartDate
        '
        Me.colItemStartDate.FieldName = "ItemStartDate"
        Me.colItemStartDate.Name = "colItemStartDate"
        Me.colItemStartDate.Width = 20
        '
        'colItemEndDate
        '
        Me.colItemEndDate.FieldName = "ItemEndDate"
        Me.colItemEndDate.Name = "colItemEndDate"
        Me.colItemEndDate.Width = 20
        '
        'colCategory
        '
        Me.colCategory.FieldName = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.Width = 20
        '
        'colGroup
        '
        Me.colGroup.FieldName = "Group"
        Me.colGroup.Name = "colGroup"
        Me.colGroup.Width = 20
        '
        'colSubGroup
        '
        Me.colSubGroup.FieldName = "SubGroup"
        Me.colSubGroup.Name = "colSubGroup"
        Me.colSubGroup.Width = 20
        '
        'colSubHeading
        '
        Me.colSubHeading.FieldName = "SubHeading"
        Me.colSubHeading.Name = "colSubHeading"
        Me.colSubHeading.Width = 20
        '
        'colItemType
        '
        Me.colItemType.FieldName = "ItemType"
        Me.colItemType.Name = "colItemType"
        Me.colItemType.OptionsColumn.AllowEdit = False
        Me.colItemType.Visible = True
        Me.colItemType.VisibleIndex = 3
        Me.colItemType.Width = 60
        '
        'colFeeType
        '
        Me.colFeeType.FieldName = "FeeType"
        Me.colFeeType.Name = "colFeeType"
        Me.colFeeType.OptionsColumn.AllowEdit = False
        Me.colFeeType.Visible = True
        Me.colFeeType.VisibleIndex = 4
        Me.colFeeType.Width = 60
        '
        'colProviderType
        '
        Me.colProviderType.FieldName = "ProviderType"
        Me.colProviderType.Name = "colProviderType"
        Me.colProviderType.Width = 20
        '
        'colNewItem
        '
        Me.colNewItem.FieldName = "NewItem"
        Me.colNewItem.Name = "colNewItem"
        Me.colNewItem.OptionsColumn.AllowEdit = False
        Me.colNewItem.Visible = True
        Me.colNewItem.VisibleIndex = 6
        Me.colNewItem.Width = 60
        '
        'colItemChange
        '
        Me.colItemChange.FieldName = "ItemChange"
        Me.colItemChange.Name = "colItemChange"
        Me.colItemChange.OptionsColumn.AllowEdit = False
        Me.colItemChange.Visible = True
        Me.colItemChange.VisibleIndex = 7
        Me.colItemChange.Width = 60
        '
        'colAnaesChange
        '
        Me.colAnaesChange.FieldName = "AnaesChange"
        Me.colAnaesChange.Name = "colAnaesChange"
        Me.colAnaesChange.Width = 20
        '
        'colDescriptorChange
        '
        Me.colDescriptorChange.FieldName = "DescriptorChange"
        Me.colDescriptorChange.Name = "colDescriptorChange"
        Me.colDescriptorChange.Width = 20
        '
        'colFeeChange
        '
        Me.colFeeChange.FieldName = "FeeChange"
        Me.colFeeChange.Name = "colFeeChange"
        Me.colFeeChange.Width = 20
        '
        'colEMSNChange
        '
        Me.colEMSNChange.FieldName = "EMSNChange"
        Me.colEMSNChange.Name = "colEMSNChange"
        Me.colEMSNChange.Width = 20
        '
        'colEMSNCap
        '
        Me.colEMSNCap.FieldName = "EMSNCap"
        Me.colEMSNCap.Name = "colEMSNCap"
        Me.colEMSNCap.Width = 20
        '
        'colBenefitType
        '
        Me.colBenefitType.ColumnEdit = Me.repoCurrency
        Me.colBenefitType.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefitType.FieldName = "BenefitType"
        Me.colBenefitType.Name = "colBenefitType"
        Me.colBenefitType.OptionsColumn.AllowEdit = False
        Me.colBenefitType.Visible = True
        Me.colBenefitType.VisibleIndex = 8
        Me.colBenefitType.Width = 60
        '
        'repoCurrency
        '
        Me.repoCurrency.AutoHeight = False
        Me.repoCurrency.DisplayFormat.FormatString = "c"
        Me.repoCurrency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.repoCurrency.Mask.EditMask = "c"
        Me.repoCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repoCurrency.MaxLength = 100
        Me.repoCurrency.Name = "repoCurrency"
        '
        'colBenefitStartDate
        '
        Me.colBenefitStartDate.ColumnEdit = Me.repoCurrency
        Me.colBenefitStartDate.DisplayFormat.FormatString = "c"
        Me.colBenefitStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefitStartDate.FieldName = "BenefitStartDate"
        Me.colBenefitStartDate.Name = "colBenefitStartDate"
        Me.colBenefitStartDate.OptionsColumn.AllowEdit = False
        Me.colBenefitStartDate.Visible = True
        Me.colBenefitStartDate.VisibleIndex = 9
        Me.colBenefitStartDate.Width = 60
        '
        'colFeeStartDate
        '
        Me.colFeeStartDate.FieldName = "FeeStartDate"
        Me.colFeeStartDate.Name = "colFeeStartDate"
        Me.colFeeStartDate.OptionsColumn.AllowEdit = False
        Me.colFeeStartDate.Visible = True
        Me.colFeeStartDate.VisibleIndex = 5
        Me.colFeeStartDate.Width = 60
        '
        'colScheduleFee
        '
        Me.colScheduleFee.ColumnEdit = Me.repoCurrency
        Me.colScheduleFee.DisplayFormat.FormatString = "c"
        Me.colScheduleFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colScheduleFee.FieldName = "ScheduleFee"
        Me.colScheduleFee.Name = "colScheduleFee"
        Me.colScheduleFee.OptionsColumn.AllowEdit = False
        Me.colScheduleFee.Visible = True
        Me.colScheduleFee.VisibleIndex = 2
        Me.colScheduleFee.Width = 93
        '
        'colBasicUnits
        '
        Me.colBasicUnits.FieldName = "BasicUnits"
        Me.colBasicUnits.Name = "colBasicUnits"
        Me.colBasicUnits.Width = 20
        '
        'colEMSNStartDate
        '
        Me.colEMSNStartDate.FieldName = "EMSNStartDate"
        Me.colEMSNStartDate.Name = "colEMSNStartDate"
        Me.colEMSNStartDate.Width = 20
        '
        'colEMSNEndDate
        '
        Me.colEMSNEndDate.FieldName = "EMSNEndDate"
        Me.colEMSNEndDate.Name = "colEMSNEndDate"
        Me.colEMSNEndDate.Width = 20
        '
        'colEMSNCapAmount
        '
        Me.colEMSNCapAmount.FieldName = "EMSNCapAmount"
        Me.colEMSNCapAmount.Name = "colEMSNCapAmount"
        Me.colEMSNCapAmount.Width = 20
        '
        'colEMSNChangeDate
        '
        Me.colEMSNChangeDate.FieldName = "EMSNChangeDate"
        Me.colEMSNChangeDate.Name = "colEMSNChangeDate"
        Me.colEMSNChangeDate.Width = 20
        '
        'colDescriptionStartDate
        '
        Me.colDescriptionStartDate.FieldName = "DescriptionStartDate"
        Me.colDescriptionStartDate.Name = "colDescriptionStartDate"
        Me.colDescriptionStartDate.Width = 20
        '
        'colQFEStartDate
        '
        Me.colQFEStartDate.FieldName = "QFEStartDate"
        Me.colQFEStartDate.Name = "colQFEStartDate"
        Me.colQFEStartDate.Width = 20
        '
        'colQFEEndDate
        '
        Me.colQFEEndDate.FieldName = "QFEEndDate"
        Me.colQFEEndDate.Name = "colQFEEndDate"
        Me.colQFEEndDate.Width = 20
        '
        'colDerivedFeeStartDate
        '
        Me.colDerivedFeeStartDate.FieldName = "DerivedFeeStartDate"
        Me.colDerivedFeeStartDate.Name = "colDerivedFeeStartDate"
        Me.colDerivedFeeStartDate.Width = 20
        '
        'colDerivedFee
        '
        Me.colDerivedFee.FieldName = "DerivedFee"
        Me.colDerivedFee.Name = "colDerivedFee"
        Me.colDerivedFee.Width = 20
        '
        'colBenefit100
        '
        Me.colBenefit100.FieldName = "Benefit100"
        Me.colBenefit100.Name = "colBenefit100"
        Me.colBenefit100.Width = 20
        '
        'colBenefit75
        '
        Me.colBenefit75.ColumnEdit = Me.repoCurrency
        Me.colBenefit75.DisplayFormat.FormatString = "c"
        Me.colBenefit75.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefit75.FieldName = "Benefit75"
        Me.colBenefit75.Name = "colBenefit75"
        Me.colBenefit75.OptionsColumn.AllowEdit = False
        Me.colBenefit75.Visible = True
        Me.colBenefit75.VisibleIndex = 10
        Me.colBenefit75.Width = 60
        '
        'colBenefit85
        '
        Me.colBenefit85.ColumnEdit = Me.repoCurrency
        Me.colBenefit85.DisplayFormat.FormatString = "c"
        Me.colBenefit85.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefit85.FieldName = "Benefit85"
        Me.colBenefit85.Name = "colBenefit85"
        Me.colBenefit85.OptionsColumn.AllowEdit = False
        Me.colBenefit85.Visible = True
        Me.colBenefit85.VisibleIndex = 11
        Me.colBenefit85.Width = 74
        '
        'colAnaes
        '
        Me.colAnaes.FieldName = "Anaes"
        Me.colAnaes.Name = "colAnaes"
        Me.colAnaes.Width = 20
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnGetMBS)
        Me.LayoutControl1.Controls.Add(Me.btnUpdateProducts)
        Me.LayoutControl1.Controls.Add(Me.MaintenanceGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(960, 378)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(12, 344)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "No previous import"
        Me.LabelControl1.UseMnemonic = False
        '
        'btnGetMBS
        '
        Me.btnGetMBS.Location = New System.Drawing.Point(650, 344)
        Me.btnGetMBS.Name = "btnGetMBS"
        Me.btnGetMBS.Size = New System.Drawing.Size(145, 22)
        Me.btnGetMBS.StyleController = Me.LayoutControl1
        Me.btnGetMBS.TabIndex = 5
        Me.btnGetMBS.Text = "Get latest MBS File"
        '
        'btnUpdateProducts
        '
        Me.btnUpdateProducts.Location = New System.Drawing.Point(799, 344)
        Me.btnUpdateProducts.Name = "btnUpdateProducts"
        Me.btnUpdateProducts.Size = New System.Drawing.Size(149, 22)
        Me.btnUpdateProducts.StyleController = Me.LayoutControl1
        SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipTitleItem2.Text = "Update Products and Services"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnUpdateProducts.SuperTip = SuperToolTip1
        Me.btnUpdateProducts.TabIndex = 4
        Me.btnUpdateProducts.Text = "Update Products && Services"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(960, 378)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(940, 332)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnGetMBS
        Me.LayoutControlItem3.Location = New System.Drawing.Point(638, 332)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(110, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(149, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(94, 332)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(544, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 332)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnUpdateProducts
        Me.LayoutControlItem2.Location = New System.Drawing.Point(787, 332)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(153, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(153, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'ddDescription
        '
        Me.ddDescription.AutoHeight = False
        Me.ddDescription.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddDescription.Name = "ddDescription"
        Me.ddDescription.ReadOnly = True
        Me.ddDescription.ShowIcon = False
        '
        'MBSView
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MBSView"
        Me.Size = New System.Drawing.Size(960, 378)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents repoCurrency As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents colItemNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubItemNum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubHeading As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFeeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProviderType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNewItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnaesChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescriptorChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFeeChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNChange As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNCap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefitStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFeeStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colScheduleFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBasicUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNCapAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMSNChangeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescriptionStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQFEStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQFEEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDerivedFeeStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDerivedFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefit100 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefit75 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefit85 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnaes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGetMBS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpdateProducts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddDescription As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit

End Class
End Namespace
