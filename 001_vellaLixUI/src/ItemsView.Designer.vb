Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemsView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemsView))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ItemsBindingSource = New System.Windows.Forms.BindingSource()
        Me.XpItems = New DevExpress.Xpo.XPCollection()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddAccount = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repobtnEditItemCode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoLength50TextTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colItemLongDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGSTApplicable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colIsConsultationType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddItemSellPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colSellPriceIncludesGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSaleable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultationTypeColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddConsultColour = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colDefaultConsultationDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupConsultation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGSTCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddGSTCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAccountingItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsPerHour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMBSScheduleFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMBSBenefit85 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDVAFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colServiceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddServiceType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repobtnEditItemCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoLength50TextTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddItemSellPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddConsultColour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddGSTCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddServiceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.ItemsBindingSource
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(12, 12)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItemSellPrice, Me.ddConsultColour, Me.ddAccount, Me.chkCheck, Me.repoLength50TextTE, Me.ddGSTCode, Me.repobtnEditItemCode, Me.ddServiceType})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(927, 493)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ItemsBindingSource
        '
        Me.ItemsBindingSource.DataSource = Me.XpItems
        '
        'XpItems
        '
        Me.XpItems.DisplayableProperties = resources.GetString("XpItems.DisplayableProperties")
        Me.XpItems.ObjectType = GetType(vellaLix.Data.Items)
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemGUID, Me.colAccountID, Me.colItemCode, Me.colItemDescription, Me.colItemLongDescription, Me.colGSTApplicable, Me.colIsConsultationType, Me.colItemSellPrice, Me.colSellPriceIncludesGST, Me.colIsSaleable, Me.colConsultationTypeColour, Me.colDefaultConsultationDuration, Me.colGroupConsultation, Me.colGSTCode, Me.colAccountingItemCode, Me.colIsPerHour, Me.colMBSScheduleFee, Me.colMBSBenefit85, Me.colDVAFee, Me.colServiceType})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(0, 94, 216, 388)
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsLayout.LayoutVersion = "5.0"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colItemGUID
        '
        Me.colItemGUID.Caption = "ItemGUID"
        Me.colItemGUID.FieldName = "ItemGUID"
        Me.colItemGUID.Name = "colItemGUID"
        '
        'colAccountID
        '
        Me.colAccountID.Caption = "Category"
        Me.colAccountID.ColumnEdit = Me.ddAccount
        Me.colAccountID.FieldName = "AccountGUID"
        Me.colAccountID.Name = "colAccountID"
        Me.colAccountID.Visible = True
        Me.colAccountID.VisibleIndex = 0
        Me.colAccountID.Width = 65
        '
        'ddAccount
        '
        Me.ddAccount.AutoHeight = False
        Me.ddAccount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddAccount.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountID", "AccountID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountName", "AccountName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountAbbreviation", "AccountAbbreviation"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountDescription", "AccountDescription"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AccountTypeID", "AccountTypeID")})
        Me.ddAccount.Name = "ddAccount"
        Me.ddAccount.NullText = ""
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "Item Code"
        Me.colItemCode.ColumnEdit = Me.repobtnEditItemCode
        Me.colItemCode.FieldName = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.Visible = True
        Me.colItemCode.VisibleIndex = 1
        Me.colItemCode.Width = 65
        '
        'repobtnEditItemCode
        '
        Me.repobtnEditItemCode.AutoHeight = False
        ToolTipTitleItem1.Text = "MBS Lookup"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Lookup this Item Code in the MBS table to get the current payable amount"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.repobtnEditItemCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.repobtnEditItemCode.MaxLength = 50
        Me.repobtnEditItemCode.Name = "repobtnEditItemCode"
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "Item Description"
        Me.colItemDescription.ColumnEdit = Me.repoLength50TextTE
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.VisibleIndex = 2
        Me.colItemDescription.Width = 64
        '
        'repoLength50TextTE
        '
        Me.repoLength50TextTE.AutoHeight = False
        Me.repoLength50TextTE.MaxLength = 50
        Me.repoLength50TextTE.Name = "repoLength50TextTE"
        '
        'colItemLongDescription
        '
        Me.colItemLongDescription.Caption = "Item Long Description"
        Me.colItemLongDescription.FieldName = "ItemLongDescription"
        Me.colItemLongDescription.Name = "colItemLongDescription"
        Me.colItemLongDescription.Visible = True
        Me.colItemLongDescription.VisibleIndex = 3
        Me.colItemLongDescription.Width = 64
        '
        'colGSTApplicable
        '
        Me.colGSTApplicable.Caption = "GST Applicable"
        Me.colGSTApplicable.ColumnEdit = Me.chkCheck
        Me.colGSTApplicable.FieldName = "GSTApplicable"
        Me.colGSTApplicable.Name = "colGSTApplicable"
        Me.colGSTApplicable.Visible = True
        Me.colGSTApplicable.VisibleIndex = 4
        Me.colGSTApplicable.Width = 64
        '
        'chkCheck
        '
        Me.chkCheck.AutoHeight = False
        Me.chkCheck.Caption = "Check"
        Me.chkCheck.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.chkCheck.Name = "chkCheck"
        '
        'colIsConsultationType
        '
        Me.colIsConsultationType.Caption = "Is Consultation Type"
        Me.colIsConsultationType.ColumnEdit = Me.chkCheck
        Me.colIsConsultationType.FieldName = "IsConsultationType"
        Me.colIsConsultationType.Name = "colIsConsultationType"
        Me.colIsConsultationType.Visible = True
        Me.colIsConsultationType.VisibleIndex = 5
        Me.colIsConsultationType.Width = 64
        '
        'colItemSellPrice
        '
        Me.colItemSellPrice.Caption = "Sell Price"
        Me.colItemSellPrice.ColumnEdit = Me.ddItemSellPrice
        Me.colItemSellPrice.DisplayFormat.FormatString = "c"
        Me.colItemSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colItemSellPrice.FieldName = "ItemSellPrice"
        Me.colItemSellPrice.Name = "colItemSellPrice"
        Me.colItemSellPrice.Visible = True
        Me.colItemSellPrice.VisibleIndex = 6
        Me.colItemSellPrice.Width = 64
        '
        'ddItemSellPrice
        '
        Me.ddItemSellPrice.Appearance.Options.UseTextOptions = True
        Me.ddItemSellPrice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddItemSellPrice.AutoHeight = False
        Me.ddItemSellPrice.Mask.EditMask = "c2"
        Me.ddItemSellPrice.Mask.SaveLiteral = False
        Me.ddItemSellPrice.Mask.UseMaskAsDisplayFormat = True
        Me.ddItemSellPrice.Name = "ddItemSellPrice"
        '
        'colSellPriceIncludesGST
        '
        Me.colSellPriceIncludesGST.Caption = "Price Inc. GST"
        Me.colSellPriceIncludesGST.ColumnEdit = Me.chkCheck
        Me.colSellPriceIncludesGST.FieldName = "SellPriceIncludesGST"
        Me.colSellPriceIncludesGST.Name = "colSellPriceIncludesGST"
        Me.colSellPriceIncludesGST.Visible = True
        Me.colSellPriceIncludesGST.VisibleIndex = 8
        Me.colSellPriceIncludesGST.Width = 78
        '
        'colIsSaleable
        '
        Me.colIsSaleable.Caption = "Active"
        Me.colIsSaleable.ColumnEdit = Me.chkCheck
        Me.colIsSaleable.FieldName = "IsSaleable"
        Me.colIsSaleable.Name = "colIsSaleable"
        Me.colIsSaleable.Visible = True
        Me.colIsSaleable.VisibleIndex = 9
        Me.colIsSaleable.Width = 62
        '
        'colConsultationTypeColour
        '
        Me.colConsultationTypeColour.Caption = "Consultation Type Colour"
        Me.colConsultationTypeColour.ColumnEdit = Me.ddConsultColour
        Me.colConsultationTypeColour.FieldName = "ConsultationTypeColour"
        Me.colConsultationTypeColour.Name = "colConsultationTypeColour"
        Me.colConsultationTypeColour.ToolTip = "Displays this colour in the Appointment Book"
        Me.colConsultationTypeColour.Visible = True
        Me.colConsultationTypeColour.VisibleIndex = 10
        Me.colConsultationTypeColour.Width = 68
        '
        'ddConsultColour
        '
        Me.ddConsultColour.AutoHeight = False
        Me.ddConsultColour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddConsultColour.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddConsultColour.Name = "ddConsultColour"
        Me.ddConsultColour.StoreColorAsInteger = True
        Me.ddConsultColour.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'colDefaultConsultationDuration
        '
        Me.colDefaultConsultationDuration.Caption = "Default Duration (minutes)"
        Me.colDefaultConsultationDuration.FieldName = "DefaultConsultationDuration"
        Me.colDefaultConsultationDuration.Name = "colDefaultConsultationDuration"
        Me.colDefaultConsultationDuration.ToolTip = "Default Consulation Duration for this Consultation Type"
        Me.colDefaultConsultationDuration.Visible = True
        Me.colDefaultConsultationDuration.VisibleIndex = 11
        Me.colDefaultConsultationDuration.Width = 68
        '
        'colGroupConsultation
        '
        Me.colGroupConsultation.FieldName = "GroupConsultation"
        Me.colGroupConsultation.Name = "colGroupConsultation"
        Me.colGroupConsultation.OptionsColumn.ShowInCustomizationForm = False
        '
        'colGSTCode
        '
        Me.colGSTCode.Caption = "GST Code"
        Me.colGSTCode.ColumnEdit = Me.ddGSTCode
        Me.colGSTCode.FieldName = "GSTCodeGUID"
        Me.colGSTCode.Name = "colGSTCode"
        Me.colGSTCode.ToolTip = "Defines the Tax Code when importing into accounting packages such as MYOB."
        Me.colGSTCode.Visible = True
        Me.colGSTCode.VisibleIndex = 12
        Me.colGSTCode.Width = 68
        '
        'ddGSTCode
        '
        Me.ddGSTCode.AutoHeight = False
        Me.ddGSTCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddGSTCode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GSTCodeGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GSTCode_", "GST Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GSTCodeDescription", 60, "Description")})
        Me.ddGSTCode.Name = "ddGSTCode"
        Me.ddGSTCode.NullText = ""
        '
        'colAccountingItemCode
        '
        Me.colAccountingItemCode.Caption = "Accounting Item Code"
        Me.colAccountingItemCode.FieldName = "AccountingItemCode"
        Me.colAccountingItemCode.Name = "colAccountingItemCode"
        Me.colAccountingItemCode.ToolTip = "Used to define the Item in Accouting packages such as MYOB."
        Me.colAccountingItemCode.Visible = True
        Me.colAccountingItemCode.VisibleIndex = 13
        Me.colAccountingItemCode.Width = 90
        '
        'colIsPerHour
        '
        Me.colIsPerHour.AppearanceCell.Options.UseTextOptions = True
        Me.colIsPerHour.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsPerHour.AppearanceHeader.Options.UseTextOptions = True
        Me.colIsPerHour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIsPerHour.Caption = "Per Hour"
        Me.colIsPerHour.FieldName = "IsPerHour"
        Me.colIsPerHour.MaxWidth = 80
        Me.colIsPerHour.MinWidth = 80
        Me.colIsPerHour.Name = "colIsPerHour"
        Me.colIsPerHour.Visible = True
        Me.colIsPerHour.VisibleIndex = 7
        Me.colIsPerHour.Width = 80
        '
        'colMBSScheduleFee
        '
        Me.colMBSScheduleFee.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colMBSScheduleFee.AppearanceCell.Options.UseBackColor = True
        Me.colMBSScheduleFee.AppearanceCell.Options.UseTextOptions = True
        Me.colMBSScheduleFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMBSScheduleFee.Caption = "MBS Schedule Fee"
        Me.colMBSScheduleFee.ColumnEdit = Me.ddItemSellPrice
        Me.colMBSScheduleFee.DisplayFormat.FormatString = "c"
        Me.colMBSScheduleFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colMBSScheduleFee.FieldName = "MBSScheduleFee"
        Me.colMBSScheduleFee.Name = "colMBSScheduleFee"
        Me.colMBSScheduleFee.OptionsColumn.AllowEdit = False
        Me.colMBSScheduleFee.OptionsColumn.ReadOnly = True
        Me.colMBSScheduleFee.Visible = True
        Me.colMBSScheduleFee.VisibleIndex = 14
        '
        'colMBSBenefit85
        '
        Me.colMBSBenefit85.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colMBSBenefit85.AppearanceCell.Options.UseBackColor = True
        Me.colMBSBenefit85.AppearanceCell.Options.UseTextOptions = True
        Me.colMBSBenefit85.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMBSBenefit85.Caption = "MBS Benefit (85%)"
        Me.colMBSBenefit85.ColumnEdit = Me.ddItemSellPrice
        Me.colMBSBenefit85.DisplayFormat.FormatString = "c"
        Me.colMBSBenefit85.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colMBSBenefit85.FieldName = "MBSBenefit85"
        Me.colMBSBenefit85.Name = "colMBSBenefit85"
        Me.colMBSBenefit85.OptionsColumn.AllowEdit = False
        Me.colMBSBenefit85.OptionsColumn.ReadOnly = True
        Me.colMBSBenefit85.Visible = True
        Me.colMBSBenefit85.VisibleIndex = 15
        '
        'colDVAFee
        '
        Me.colDVAFee.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colDVAFee.AppearanceCell.Options.UseBackColor = True
        Me.colDVAFee.AppearanceCell.Options.UseTextOptions = True
        Me.colDVAFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDVAFee.Caption = "DVA Fee"
        Me.colDVAFee.ColumnEdit = Me.ddItemSellPrice
        Me.colDVAFee.DisplayFormat.FormatString = "c"
        Me.colDVAFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colDVAFee.FieldName = "DVAFee"
        Me.colDVAFee.Name = "colDVAFee"
        Me.colDVAFee.OptionsColumn.AllowEdit = False
        Me.colDVAFee.OptionsColumn.ReadOnly = True
        Me.colDVAFee.Visible = True
        Me.colDVAFee.VisibleIndex = 16
        '
        'colServiceType
        '
        Me.colServiceType.Caption = "Service Type"
        Me.colServiceType.ColumnEdit = Me.ddServiceType
        Me.colServiceType.FieldName = "ServiceType"
        Me.colServiceType.Name = "colServiceType"
        Me.colServiceType.Visible = True
        Me.colServiceType.VisibleIndex = 17
        '
        'ddServiceType
        '
        Me.ddServiceType.AutoHeight = False
        Me.ddServiceType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddServiceType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ServiceType_", 15, "ServiceType"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddServiceType.Name = "ddServiceType"
        Me.ddServiceType.NullText = ""
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.MaintenanceGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(951, 517)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(951, 517)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 497)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'ItemsView
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ItemsView"
        Me.Size = New System.Drawing.Size(951, 517)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repobtnEditItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoLength50TextTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddItemSellPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddConsultColour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddGSTCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddServiceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemLongDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSTApplicable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsConsultationType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSellPriceIncludesGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsSaleable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddItemSellPrice As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultationTypeColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddConsultColour As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colDefaultConsultationDuration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddAccount As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents chkCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents XpItems As DevExpress.Xpo.XPCollection
    Friend WithEvents colGroupConsultation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoLength50TextTE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colGSTCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddGSTCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colAccountingItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsPerHour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repobtnEditItemCode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colMBSScheduleFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMBSBenefit85 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colDVAFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colServiceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddServiceType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

End Class
End Namespace
