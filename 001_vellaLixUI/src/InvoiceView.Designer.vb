Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports PelvaRio
Imports DevExpress.XtraRichEdit.API


Namespace vellaLix.UI
Partial Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceView))
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.colTransactionType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InvoicesBindingSource = New System.Windows.Forms.BindingSource()
        Me.UsersBindingSource = New System.Windows.Forms.BindingSource()
        Me.InvoicesItemsBindingSource = New System.Windows.Forms.BindingSource()
        Me.ItemsBindingSource = New System.Windows.Forms.BindingSource()
        Me.InvoiceDiscountTotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.MedicareClaimHyperlinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.btnPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.txtHistory = New DevExpress.XtraEditors.MemoEdit()
        Me.btnItmDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnItmUp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.grdPaymentDetails = New DevExpress.XtraGrid.GridControl()
        Me.gvPaymentDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPaymentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddGLGUID = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPaymentNoLink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPaymentType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPaymentAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemovePayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRemovePayment = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colPrintReceipt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnPrintPayment = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.InvoicePrivateNotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LinkToInvoiceOrClientHyperlinkEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditTemplateSelection = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnAddNewItem = New DevExpress.XtraEditors.SimpleButton()
        Me.InvoiceDateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.InvoiceLocationIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.InvoiceIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceSellPriceTotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.grdInvoiceItems = New DevExpress.XtraGrid.GridControl()
        Me.gvInvoiceItems = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddItems = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colInvoiceItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCurrencyTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colItemDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNettPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemSellPriceTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDiscountTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemGSTAmountTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemAppointmentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultationTypeColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddAppointmentDate = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colItemSellPriceLessDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemove = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRemove = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnChangeStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTotalPaid = New DevExpress.XtraEditors.TextEdit()
        Me.txtBalanceOutstanding = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceGrandTotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceGSTTotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceCreatedByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientPractitionerIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.InvoiceNotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.ddStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtRebateTotal = New DevExpress.XtraEditors.TextEdit()
        Me.txtLoyaltyTotal = New DevExpress.XtraEditors.TextEdit()
        Me.txtGapTotal = New DevExpress.XtraEditors.TextEdit()
        Me.btnViewClaimDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConvertToInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpLayoutClientInvoice = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInvoiceId = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnAddNewItemLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInvoiceDate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaidLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentDetailsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGLHistory = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciMedicareClaim = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RebateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LoyaltyLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GapLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ViewClaimLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ConToInvLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource()
        Me.ThirdPartyBindingSource = New System.Windows.Forms.BindingSource()
        Me.LocationsBindingSource = New System.Windows.Forms.BindingSource()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        CType(Me.InvoicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoicesItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceDiscountTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.MedicareClaimHyperlinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHistory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPaymentNoLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemovePayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoicePrivateNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkToInvoiceOrClientHyperlinkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEditTemplateSelection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceLocationIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceSellPriceTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalPaid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalanceOutstanding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceGrandTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceGSTTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceCreatedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPractitionerIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRebateTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoyaltyTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGapTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInvoiceId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddNewItemLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaidLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGLHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMedicareClaim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RebateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoyaltyLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GapLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewClaimLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdPartyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colTransactionType
        '
        Me.colTransactionType.Caption = "TransactionType"
        Me.colTransactionType.FieldName = "GLGUID.GLTransactionTypeID"
        Me.colTransactionType.Name = "colTransactionType"
        Me.colTransactionType.OptionsColumn.AllowEdit = False
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.FieldName = "GLGUID.InvoiceStatus"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.OptionsColumn.AllowEdit = False
        '
        'InvoicesItemsBindingSource
        '
        Me.InvoicesItemsBindingSource.DataSource = Me.InvoicesBindingSource
        '
        'InvoiceDiscountTotalTextEdit
        '
        Me.InvoiceDiscountTotalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceDiscountTotal", True))
        Me.InvoiceDiscountTotalTextEdit.Location = New System.Drawing.Point(716, 199)
        Me.InvoiceDiscountTotalTextEdit.Name = "InvoiceDiscountTotalTextEdit"
        Me.InvoiceDiscountTotalTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.InvoiceDiscountTotalTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceDiscountTotalTextEdit.Properties.EditFormat.FormatString = "c2"
        Me.InvoiceDiscountTotalTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceDiscountTotalTextEdit.Properties.Mask.EditMask = "c"
        Me.InvoiceDiscountTotalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InvoiceDiscountTotalTextEdit.Properties.ReadOnly = True
        Me.InvoiceDiscountTotalTextEdit.Size = New System.Drawing.Size(50, 22)
        Me.InvoiceDiscountTotalTextEdit.StyleController = Me.LayoutControl1
        Me.InvoiceDiscountTotalTextEdit.TabIndex = 51
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.MedicareClaimHyperlinkEdit)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.txtHistory)
        Me.LayoutControl1.Controls.Add(Me.btnItmDown)
        Me.LayoutControl1.Controls.Add(Me.btnItmUp)
        Me.LayoutControl1.Controls.Add(Me.btnNewPayment)
        Me.LayoutControl1.Controls.Add(Me.grdPaymentDetails)
        Me.LayoutControl1.Controls.Add(Me.btnEmail)
        Me.LayoutControl1.Controls.Add(Me.InvoicePrivateNotesMemoEdit)
        Me.LayoutControl1.Controls.Add(Me.LinkToInvoiceOrClientHyperlinkEdit)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnEditTemplateSelection)
        Me.LayoutControl1.Controls.Add(Me.btnAddNewItem)
        Me.LayoutControl1.Controls.Add(Me.InvoiceDateDateEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceLocationIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.InvoiceDiscountTotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceSellPriceTotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.grdInvoiceItems)
        Me.LayoutControl1.Controls.Add(Me.btnChangeStatus)
        Me.LayoutControl1.Controls.Add(Me.txtTotalPaid)
        Me.LayoutControl1.Controls.Add(Me.txtBalanceOutstanding)
        Me.LayoutControl1.Controls.Add(Me.InvoiceGrandTotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceGSTTotalTextEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceCreatedByLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.ClientPractitionerIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.InvoiceNotesMemoEdit)
        Me.LayoutControl1.Controls.Add(Me.ddStatus)
        Me.LayoutControl1.Controls.Add(Me.txtRebateTotal)
        Me.LayoutControl1.Controls.Add(Me.txtLoyaltyTotal)
        Me.LayoutControl1.Controls.Add(Me.txtGapTotal)
        Me.LayoutControl1.Controls.Add(Me.btnViewClaimDetails)
        Me.LayoutControl1.Controls.Add(Me.btnConvertToInvoice)
        Me.LayoutControl1.CustomizationMode = DevExpress.XtraLayout.CustomizationModes.Quick
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.LayoutVersion = "5.1"
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(9)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(100, 100, 250, 350))
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(9)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(775, 627)
        Me.LayoutControl1.TabIndex = 58
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'MedicareClaimHyperlinkEdit
        '
        Me.MedicareClaimHyperlinkEdit.EditValue = "Lodge Patient Claim"
        Me.MedicareClaimHyperlinkEdit.Location = New System.Drawing.Point(412, 583)
        Me.MedicareClaimHyperlinkEdit.Name = "MedicareClaimHyperlinkEdit"
        Me.MedicareClaimHyperlinkEdit.Size = New System.Drawing.Size(171, 22)
        Me.MedicareClaimHyperlinkEdit.StyleController = Me.LayoutControl1
        Me.MedicareClaimHyperlinkEdit.TabIndex = 79
        Me.MedicareClaimHyperlinkEdit.Tag = "Claim"
        '
        'btnPrint
        '
        Me.btnPrint.Image = My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(15, 621)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(72, 27)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 78
        Me.btnPrint.Text = "Print"
        '
        'txtHistory
        '
        Me.txtHistory.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLHistory", True))
        Me.txtHistory.Location = New System.Drawing.Point(596, 527)
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.Properties.ReadOnly = True
        Me.txtHistory.Size = New System.Drawing.Size(163, 81)
        Me.txtHistory.StyleController = Me.LayoutControl1
        Me.txtHistory.TabIndex = 77
        '
        'btnItmDown
        '
        Me.btnItmDown.Image = My.Resources.Resources.down_16
        Me.btnItmDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnItmDown.Location = New System.Drawing.Point(740, 122)
        Me.btnItmDown.Name = "btnItmDown"
        Me.btnItmDown.Size = New System.Drawing.Size(26, 27)
        Me.btnItmDown.StyleController = Me.LayoutControl1
        Me.btnItmDown.TabIndex = 76
        '
        'btnItmUp
        '
        Me.btnItmUp.Image = My.Resources.Resources.up_16
        Me.btnItmUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnItmUp.Location = New System.Drawing.Point(740, 89)
        Me.btnItmUp.Name = "btnItmUp"
        Me.btnItmUp.Size = New System.Drawing.Size(26, 27)
        Me.btnItmUp.StyleController = Me.LayoutControl1
        Me.btnItmUp.TabIndex = 75
        '
        'btnNewPayment
        '
        Me.btnNewPayment.Image = My.Resources.Resources.add_16
        Me.btnNewPayment.Location = New System.Drawing.Point(356, 621)
        Me.btnNewPayment.Name = "btnNewPayment"
        Me.btnNewPayment.Size = New System.Drawing.Size(114, 27)
        Me.btnNewPayment.StyleController = Me.LayoutControl1
        Me.btnNewPayment.TabIndex = 74
        Me.btnNewPayment.Text = "&Add Payment"
        '
        'grdPaymentDetails
        '
        Me.grdPaymentDetails.Location = New System.Drawing.Point(15, 192)
        Me.grdPaymentDetails.MainView = Me.gvPaymentDetails
        Me.grdPaymentDetails.Name = "grdPaymentDetails"
        Me.grdPaymentDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddPaymentType, Me.btnPrintPayment, Me.ddPaymentNoLink, Me.btnRemovePayment, Me.ddGLGUID})
        Me.grdPaymentDetails.ShowOnlyPredefinedDetails = True
        Me.grdPaymentDetails.Size = New System.Drawing.Size(568, 295)
        Me.grdPaymentDetails.TabIndex = 73
        Me.grdPaymentDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPaymentDetails})
        '
        'gvPaymentDetails
        '
        Me.gvPaymentDetails.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
        Me.gvPaymentDetails.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvPaymentDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaymentGUID, Me.colGLGUID, Me.colGLID, Me.colTransactionDate, Me.colPaymentType, Me.colPaymentAmount, Me.colRemovePayment, Me.colPrintReceipt, Me.colTransactionType, Me.colStatus})
        Me.gvPaymentDetails.CustomizationFormBounds = New System.Drawing.Rectangle(820, 472, 216, 183)
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colTransactionType
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 1
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.colTransactionType
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = 3
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.colTransactionType
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = 4
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.colStatus
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.PredefinedName = "Red Fill"
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.colStatus
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = -1
        GridFormatRule5.Rule = FormatConditionRuleValue5
        Me.gvPaymentDetails.FormatRules.Add(GridFormatRule1)
        Me.gvPaymentDetails.FormatRules.Add(GridFormatRule2)
        Me.gvPaymentDetails.FormatRules.Add(GridFormatRule3)
        Me.gvPaymentDetails.FormatRules.Add(GridFormatRule4)
        Me.gvPaymentDetails.FormatRules.Add(GridFormatRule5)
        Me.gvPaymentDetails.GridControl = Me.grdPaymentDetails
        Me.gvPaymentDetails.Name = "gvPaymentDetails"
        Me.gvPaymentDetails.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPaymentDetails.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPaymentDetails.OptionsEditForm.EditFormColumnCount = 1
        Me.gvPaymentDetails.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvPaymentDetails.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvPaymentDetails.OptionsView.ShowGroupPanel = False
        '
        'colPaymentGUID
        '
        Me.colPaymentGUID.Caption = "PaymentGUID"
        Me.colPaymentGUID.FieldName = "GLGUID.GLGUID"
        Me.colPaymentGUID.Name = "colPaymentGUID"
        '
        'colGLGUID
        '
        Me.colGLGUID.Caption = "GLGUID"
        Me.colGLGUID.ColumnEdit = Me.ddGLGUID
        Me.colGLGUID.FieldName = "GLPaymentForGLGUID.GLGUID"
        Me.colGLGUID.Name = "colGLGUID"
        '
        'ddGLGUID
        '
        Me.ddGLGUID.AutoHeight = False
        Me.ddGLGUID.Name = "ddGLGUID"
        '
        'colGLID
        '
        Me.colGLID.AppearanceCell.Options.UseTextOptions = True
        Me.colGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGLID.Caption = "Payment No."
        Me.colGLID.ColumnEdit = Me.ddPaymentNoLink
        Me.colGLID.FieldName = "GLGUID.GLID"
        Me.colGLID.Name = "colGLID"
        Me.colGLID.Visible = True
        Me.colGLID.VisibleIndex = 0
        '
        'ddPaymentNoLink
        '
        Me.ddPaymentNoLink.Appearance.Options.UseTextOptions = True
        Me.ddPaymentNoLink.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddPaymentNoLink.AutoHeight = False
        Me.ddPaymentNoLink.Name = "ddPaymentNoLink"
        Me.ddPaymentNoLink.SingleClick = True
        '
        'colTransactionDate
        '
        Me.colTransactionDate.Caption = "Date"
        Me.colTransactionDate.DisplayFormat.FormatString = "d"
        Me.colTransactionDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTransactionDate.FieldName = "GLGUID.GLTransactionDateTime"
        Me.colTransactionDate.Name = "colTransactionDate"
        Me.colTransactionDate.OptionsColumn.AllowEdit = False
        Me.colTransactionDate.Visible = True
        Me.colTransactionDate.VisibleIndex = 1
        '
        'colPaymentType
        '
        Me.colPaymentType.Caption = "Payment Method"
        Me.colPaymentType.ColumnEdit = Me.ddPaymentType
        Me.colPaymentType.FieldName = "GLGUID.GLPaymentTypeGUID"
        Me.colPaymentType.Name = "colPaymentType"
        Me.colPaymentType.OptionsColumn.AllowEdit = False
        Me.colPaymentType.Visible = True
        Me.colPaymentType.VisibleIndex = 2
        '
        'ddPaymentType
        '
        Me.ddPaymentType.AutoHeight = False
        Me.ddPaymentType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ddPaymentType.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "Name2", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "Name1", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddPaymentType.Name = "ddPaymentType"
        Me.ddPaymentType.NullText = ""
        Me.ddPaymentType.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        '
        'colPaymentAmount
        '
        Me.colPaymentAmount.Caption = "Amount"
        Me.colPaymentAmount.DisplayFormat.FormatString = "c"
        Me.colPaymentAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPaymentAmount.FieldName = "AmountPaid"
        Me.colPaymentAmount.Name = "colPaymentAmount"
        Me.colPaymentAmount.OptionsColumn.AllowEdit = False
        Me.colPaymentAmount.Visible = True
        Me.colPaymentAmount.VisibleIndex = 3
        '
        'colRemovePayment
        '
        Me.colRemovePayment.AppearanceHeader.Options.UseTextOptions = True
        Me.colRemovePayment.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRemovePayment.Caption = "Remove"
        Me.colRemovePayment.ColumnEdit = Me.btnRemovePayment
        Me.colRemovePayment.Name = "colRemovePayment"
        Me.colRemovePayment.OptionsColumn.AllowEdit = False
        Me.colRemovePayment.OptionsColumn.ShowInCustomizationForm = False
        '
        'btnRemovePayment
        '
        Me.btnRemovePayment.AutoHeight = False
        Me.btnRemovePayment.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.btnRemovePayment.Name = "btnRemovePayment"
        Me.btnRemovePayment.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colPrintReceipt
        '
        Me.colPrintReceipt.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrintReceipt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrintReceipt.Caption = "Print"
        Me.colPrintReceipt.ColumnEdit = Me.btnPrintPayment
        Me.colPrintReceipt.Name = "colPrintReceipt"
        Me.colPrintReceipt.OptionsColumn.AllowEdit = False
        Me.colPrintReceipt.OptionsColumn.ShowInCustomizationForm = False
        '
        'btnPrintPayment
        '
        Me.btnPrintPayment.AutoHeight = False
        Me.btnPrintPayment.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.printer_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.btnPrintPayment.Name = "btnPrintPayment"
        Me.btnPrintPayment.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnEmail
        '
        Me.btnEmail.Image = CType(resources.GetObject("btnEmail.Image"), System.Drawing.Image)
        Me.btnEmail.Location = New System.Drawing.Point(231, 621)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(119, 27)
        Me.btnEmail.StyleController = Me.LayoutControl1
        Me.btnEmail.TabIndex = 72
        Me.btnEmail.Text = "E-&mail Invoice"
        '
        'InvoicePrivateNotesMemoEdit
        '
        Me.InvoicePrivateNotesMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLTransactionNotes_Private", True))
        Me.InvoicePrivateNotesMemoEdit.Location = New System.Drawing.Point(389, 499)
        Me.InvoicePrivateNotesMemoEdit.Name = "InvoicePrivateNotesMemoEdit"
        Me.InvoicePrivateNotesMemoEdit.Size = New System.Drawing.Size(194, 22)
        Me.InvoicePrivateNotesMemoEdit.StyleController = Me.LayoutControl1
        Me.InvoicePrivateNotesMemoEdit.TabIndex = 71
        Me.InvoicePrivateNotesMemoEdit.ToolTip = "Private notes are not displayed on the Invoice"
        '
        'LinkToInvoiceOrClientHyperlinkEdit
        '
        Me.LinkToInvoiceOrClientHyperlinkEdit.EditValue = "None. Click to add a link."
        Me.LinkToInvoiceOrClientHyperlinkEdit.Location = New System.Drawing.Point(389, 555)
        Me.LinkToInvoiceOrClientHyperlinkEdit.Name = "LinkToInvoiceOrClientHyperlinkEdit"
        Me.LinkToInvoiceOrClientHyperlinkEdit.Size = New System.Drawing.Size(194, 22)
        Me.LinkToInvoiceOrClientHyperlinkEdit.StyleController = Me.LayoutControl1
        Me.LinkToInvoiceOrClientHyperlinkEdit.TabIndex = 70
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(696, 621)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 27)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 67
        Me.btnClose.Text = "&Close"
        Me.btnClose.ToolTip = "Close Invoice Screen"
        Me.btnClose.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnEditTemplateSelection
        '
        Me.btnEditTemplateSelection.EditValue = "(Default)"
        Me.btnEditTemplateSelection.Location = New System.Drawing.Point(106, 583)
        Me.btnEditTemplateSelection.Name = "btnEditTemplateSelection"
        Me.btnEditTemplateSelection.Properties.Appearance.Options.UseTextOptions = True
        Me.btnEditTemplateSelection.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnEditTemplateSelection.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnEditTemplateSelection.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.btnEditTemplateSelection.Size = New System.Drawing.Size(173, 22)
        Me.btnEditTemplateSelection.StyleController = Me.LayoutControl1
        Me.btnEditTemplateSelection.TabIndex = 60
        '
        'btnAddNewItem
        '
        Me.btnAddNewItem.Image = My.Resources.Resources.add_16
        Me.btnAddNewItem.Location = New System.Drawing.Point(15, 39)
        Me.btnAddNewItem.Name = "btnAddNewItem"
        Me.btnAddNewItem.Size = New System.Drawing.Size(751, 34)
        Me.btnAddNewItem.StyleController = Me.LayoutControl1
        Me.btnAddNewItem.TabIndex = 58
        Me.btnAddNewItem.Text = "Add Item"
        '
        'InvoiceDateDateEdit
        '
        Me.InvoiceDateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLTransactionDateTime", True))
        Me.InvoiceDateDateEdit.EditValue = Nothing
        Me.InvoiceDateDateEdit.Location = New System.Drawing.Point(268, 15)
        Me.InvoiceDateDateEdit.MinimumSize = New System.Drawing.Size(96, 20)
        Me.InvoiceDateDateEdit.Name = "InvoiceDateDateEdit"
        Me.InvoiceDateDateEdit.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[False]
        Me.InvoiceDateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.InvoiceDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.InvoiceDateDateEdit.Properties.ReadOnly = True
        Me.InvoiceDateDateEdit.Size = New System.Drawing.Size(96, 22)
        Me.InvoiceDateDateEdit.StyleController = Me.LayoutControl1
        Me.InvoiceDateDateEdit.TabIndex = 33
        '
        'InvoiceLocationIDLookUpEdit
        '
        Me.InvoiceLocationIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLLocationID", True))
        Me.InvoiceLocationIDLookUpEdit.Enabled = False
        Me.InvoiceLocationIDLookUpEdit.Location = New System.Drawing.Point(389, 527)
        Me.InvoiceLocationIDLookUpEdit.Name = "InvoiceLocationIDLookUpEdit"
        Me.InvoiceLocationIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.InvoiceLocationIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location", 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine1", "LocationAddressLine1", 110, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine2", "LocationAddressLine2", 110, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeID", "PostcodeID", 61, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationPhone", "LocationPhone", 76, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationEmail", "LocationEmail", 70, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationFax", "LocationFax", 64, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationColour", "LocationColour", 77, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationInactive", "LocationInactive", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.InvoiceLocationIDLookUpEdit.Properties.NullText = ""
        Me.InvoiceLocationIDLookUpEdit.Properties.ShowHeader = False
        Me.InvoiceLocationIDLookUpEdit.Size = New System.Drawing.Size(194, 22)
        Me.InvoiceLocationIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.InvoiceLocationIDLookUpEdit.TabIndex = 54
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Image = My.Resources.Resources.save_16x16
        Me.btnSave.Location = New System.Drawing.Point(616, 621)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(74, 27)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 52
        Me.btnSave.Text = "&Save"
        Me.btnSave.ToolTip = "Save changes"
        Me.btnSave.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'InvoiceIDTextEdit
        '
        Me.InvoiceIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLID", True))
        Me.InvoiceIDTextEdit.Location = New System.Drawing.Point(81, 15)
        Me.InvoiceIDTextEdit.Name = "InvoiceIDTextEdit"
        Me.InvoiceIDTextEdit.Properties.ReadOnly = True
        Me.InvoiceIDTextEdit.Size = New System.Drawing.Size(54, 22)
        Me.InvoiceIDTextEdit.StyleController = Me.LayoutControl1
        Me.InvoiceIDTextEdit.TabIndex = 32
        '
        'InvoiceSellPriceTotalTextEdit
        '
        Me.InvoiceSellPriceTotalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceSellPriceTotal", True))
        Me.InvoiceSellPriceTotalTextEdit.Location = New System.Drawing.Point(716, 171)
        Me.InvoiceSellPriceTotalTextEdit.Name = "InvoiceSellPriceTotalTextEdit"
        Me.InvoiceSellPriceTotalTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.InvoiceSellPriceTotalTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceSellPriceTotalTextEdit.Properties.EditFormat.FormatString = "c2"
        Me.InvoiceSellPriceTotalTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceSellPriceTotalTextEdit.Properties.Mask.EditMask = "c"
        Me.InvoiceSellPriceTotalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InvoiceSellPriceTotalTextEdit.Properties.ReadOnly = True
        Me.InvoiceSellPriceTotalTextEdit.Size = New System.Drawing.Size(50, 22)
        Me.InvoiceSellPriceTotalTextEdit.StyleController = Me.LayoutControl1
        Me.InvoiceSellPriceTotalTextEdit.TabIndex = 48
        '
        'grdInvoiceItems
        '
        Me.grdInvoiceItems.DataSource = Me.InvoicesItemsBindingSource
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Append.Hint = "Add Item"
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdInvoiceItems.EmbeddedNavigator.Buttons.Remove.Hint = "Remove Item"
        Me.grdInvoiceItems.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.grdInvoiceItems.Location = New System.Drawing.Point(15, 79)
        Me.grdInvoiceItems.MainView = Me.gvInvoiceItems
        Me.grdInvoiceItems.Name = "grdInvoiceItems"
        Me.grdInvoiceItems.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItems, Me.ddCurrencyTextEdit, Me.ddAppointmentDate, Me.btnRemove})
        Me.grdInvoiceItems.ShowOnlyPredefinedDetails = True
        Me.grdInvoiceItems.Size = New System.Drawing.Size(719, 80)
        Me.grdInvoiceItems.TabIndex = 29
        Me.grdInvoiceItems.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvInvoiceItems})
        '
        'gvInvoiceItems
        '
        Me.gvInvoiceItems.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
        Me.gvInvoiceItems.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvInvoiceItems.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemOrder, Me.colInvoiceID, Me.colInvoiceItemGUID, Me.colInvoiceItemCode, Me.colItemGUID, Me.colInvoiceItemDescription, Me.colInvoiceItemSellPrice, Me.colItemDiscount, Me.colItemGSTAmount, Me.colItemNettPrice, Me.colItemQuantity, Me.colItemTotal, Me.colInvoiceItemSellPriceTotal, Me.colItemDiscountTotal, Me.colItemGSTAmountTotal, Me.colInvoiceItemAppointmentID, Me.colConsultationTypeColour, Me.colInvoiceItemAppointmentGUID, Me.colItemSellPriceLessDiscount, Me.colRemove})
        Me.gvInvoiceItems.GridControl = Me.grdInvoiceItems
        Me.gvInvoiceItems.Name = "gvInvoiceItems"
        Me.gvInvoiceItems.OptionsCustomization.AllowColumnMoving = False
        Me.gvInvoiceItems.OptionsCustomization.AllowSort = False
        Me.gvInvoiceItems.OptionsMenu.EnableColumnMenu = False
        Me.gvInvoiceItems.OptionsView.EnableAppearanceEvenRow = True
        Me.gvInvoiceItems.OptionsView.EnableAppearanceOddRow = True
        Me.gvInvoiceItems.OptionsView.ShowGroupPanel = False
        Me.gvInvoiceItems.OptionsView.ShowViewCaption = True
        Me.gvInvoiceItems.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colItemOrder, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvInvoiceItems.ViewCaption = "Read Only"
        '
        'colItemOrder
        '
        Me.colItemOrder.Caption = "#"
        Me.colItemOrder.FieldName = "ItemOrder"
        Me.colItemOrder.Name = "colItemOrder"
        Me.colItemOrder.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colItemOrder.Visible = True
        Me.colItemOrder.VisibleIndex = 0
        '
        'colInvoiceID
        '
        Me.colInvoiceID.Caption = "InvoiceID"
        Me.colInvoiceID.FieldName = "InvoiceGUID"
        Me.colInvoiceID.Name = "colInvoiceID"
        '
        'colInvoiceItemGUID
        '
        Me.colInvoiceItemGUID.Caption = "InvoiceItemGUID"
        Me.colInvoiceItemGUID.FieldName = "InvoiceItemGUID"
        Me.colInvoiceItemGUID.Name = "colInvoiceItemGUID"
        '
        'colInvoiceItemCode
        '
        Me.colInvoiceItemCode.Caption = "Code"
        Me.colInvoiceItemCode.FieldName = "InvoiceItemCode"
        Me.colInvoiceItemCode.Name = "colInvoiceItemCode"
        Me.colInvoiceItemCode.Visible = True
        Me.colInvoiceItemCode.VisibleIndex = 1
        Me.colInvoiceItemCode.Width = 77
        '
        'colItemGUID
        '
        Me.colItemGUID.Caption = "Item"
        Me.colItemGUID.ColumnEdit = Me.ddItems
        Me.colItemGUID.FieldName = "ItemGUID"
        Me.colItemGUID.Name = "colItemGUID"
        Me.colItemGUID.Width = 143
        '
        'ddItems
        '
        Me.ddItems.AutoHeight = False
        Me.ddItems.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddItems.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemGUID", "ItemGUID", 52, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemDescription", "ItemDescription", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ItemLongDescription", "ItemLongDescription", 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GSTApplicable", "GSTApplicable", 73, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsConsultationType", "IsConsultationType", 99, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsSaleable", "IsSaleable", 55, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.ddItems.DataSource = Me.ItemsBindingSource
        Me.ddItems.DisplayMember = "ItemDescription"
        Me.ddItems.Name = "ddItems"
        Me.ddItems.NullText = ""
        Me.ddItems.PopupWidth = 350
        Me.ddItems.ShowHeader = False
        Me.ddItems.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ddItems.ValueMember = "ItemGUID"
        '
        'colInvoiceItemDescription
        '
        Me.colInvoiceItemDescription.Caption = "Item"
        Me.colInvoiceItemDescription.FieldName = "InvoiceItemDescription"
        Me.colInvoiceItemDescription.Name = "colInvoiceItemDescription"
        Me.colInvoiceItemDescription.Visible = True
        Me.colInvoiceItemDescription.VisibleIndex = 2
        '
        'colInvoiceItemSellPrice
        '
        Me.colInvoiceItemSellPrice.Caption = "Item Price"
        Me.colInvoiceItemSellPrice.ColumnEdit = Me.ddCurrencyTextEdit
        Me.colInvoiceItemSellPrice.DisplayFormat.FormatString = "c"
        Me.colInvoiceItemSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceItemSellPrice.FieldName = "InvoiceItemSellPrice"
        Me.colInvoiceItemSellPrice.Name = "colInvoiceItemSellPrice"
        Me.colInvoiceItemSellPrice.ToolTip = "Price per Item"
        Me.colInvoiceItemSellPrice.Visible = True
        Me.colInvoiceItemSellPrice.VisibleIndex = 4
        Me.colInvoiceItemSellPrice.Width = 73
        '
        'ddCurrencyTextEdit
        '
        Me.ddCurrencyTextEdit.AutoHeight = False
        Me.ddCurrencyTextEdit.DisplayFormat.FormatString = "c"
        Me.ddCurrencyTextEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ddCurrencyTextEdit.Mask.EditMask = "c"
        Me.ddCurrencyTextEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ddCurrencyTextEdit.Name = "ddCurrencyTextEdit"
        '
        'colItemDiscount
        '
        Me.colItemDiscount.Caption = "Discount"
        Me.colItemDiscount.ColumnEdit = Me.ddCurrencyTextEdit
        Me.colItemDiscount.DisplayFormat.FormatString = "c"
        Me.colItemDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItemDiscount.FieldName = "ItemDiscount"
        Me.colItemDiscount.Name = "colItemDiscount"
        Me.colItemDiscount.ToolTip = "Discount per Item"
        Me.colItemDiscount.Visible = True
        Me.colItemDiscount.VisibleIndex = 5
        Me.colItemDiscount.Width = 74
        '
        'colItemGSTAmount
        '
        Me.colItemGSTAmount.Caption = "GST"
        Me.colItemGSTAmount.DisplayFormat.FormatString = "c"
        Me.colItemGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItemGSTAmount.FieldName = "ItemGSTAmount"
        Me.colItemGSTAmount.Name = "colItemGSTAmount"
        Me.colItemGSTAmount.OptionsColumn.AllowEdit = False
        Me.colItemGSTAmount.ToolTip = "GST Per Item"
        Me.colItemGSTAmount.Visible = True
        Me.colItemGSTAmount.VisibleIndex = 6
        Me.colItemGSTAmount.Width = 68
        '
        'colItemNettPrice
        '
        Me.colItemNettPrice.Caption = "Nett Price"
        Me.colItemNettPrice.DisplayFormat.FormatString = "c"
        Me.colItemNettPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItemNettPrice.FieldName = "ItemNettPrice"
        Me.colItemNettPrice.Name = "colItemNettPrice"
        Me.colItemNettPrice.OptionsColumn.AllowEdit = False
        Me.colItemNettPrice.ToolTip = "Item Nett Price (in. Disc and GST)"
        Me.colItemNettPrice.Visible = True
        Me.colItemNettPrice.VisibleIndex = 7
        Me.colItemNettPrice.Width = 73
        '
        'colItemQuantity
        '
        Me.colItemQuantity.Caption = "Qty"
        Me.colItemQuantity.FieldName = "ItemQuantity"
        Me.colItemQuantity.Name = "colItemQuantity"
        Me.colItemQuantity.ToolTip = "Qty of Items"
        Me.colItemQuantity.Visible = True
        Me.colItemQuantity.VisibleIndex = 8
        Me.colItemQuantity.Width = 52
        '
        'colItemTotal
        '
        Me.colItemTotal.Caption = "Item Total"
        Me.colItemTotal.ColumnEdit = Me.ddCurrencyTextEdit
        Me.colItemTotal.DisplayFormat.FormatString = "c"
        Me.colItemTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colItemTotal.FieldName = "ItemTotal"
        Me.colItemTotal.Name = "colItemTotal"
        Me.colItemTotal.OptionsColumn.AllowEdit = False
        Me.colItemTotal.ToolTip = "Item Total Price (Nett Price x Qty)"
        Me.colItemTotal.Visible = True
        Me.colItemTotal.VisibleIndex = 9
        Me.colItemTotal.Width = 78
        '
        'colInvoiceItemSellPriceTotal
        '
        Me.colInvoiceItemSellPriceTotal.Caption = "InvoiceItemSellPriceTotal"
        Me.colInvoiceItemSellPriceTotal.FieldName = "InvoiceItemSellPriceTotal"
        Me.colInvoiceItemSellPriceTotal.Name = "colInvoiceItemSellPriceTotal"
        '
        'colItemDiscountTotal
        '
        Me.colItemDiscountTotal.Caption = "ItemDiscountTotal"
        Me.colItemDiscountTotal.FieldName = "ItemDiscountTotal"
        Me.colItemDiscountTotal.Name = "colItemDiscountTotal"
        '
        'colItemGSTAmountTotal
        '
        Me.colItemGSTAmountTotal.Caption = "ItemGSTAmountTotal"
        Me.colItemGSTAmountTotal.FieldName = "ItemGSTAmountTotal"
        Me.colItemGSTAmountTotal.Name = "colItemGSTAmountTotal"
        '
        'colInvoiceItemAppointmentID
        '
        Me.colInvoiceItemAppointmentID.Caption = "InvoiceItemAppointmentID"
        Me.colInvoiceItemAppointmentID.FieldName = "InvoiceItemAppointmentID"
        Me.colInvoiceItemAppointmentID.Name = "colInvoiceItemAppointmentID"
        '
        'colConsultationTypeColour
        '
        Me.colConsultationTypeColour.Caption = "ConsultationTypeColour"
        Me.colConsultationTypeColour.FieldName = "ConsultationTypeColour"
        Me.colConsultationTypeColour.Name = "colConsultationTypeColour"
        '
        'colInvoiceItemAppointmentGUID
        '
        Me.colInvoiceItemAppointmentGUID.Caption = "Appt Date"
        Me.colInvoiceItemAppointmentGUID.ColumnEdit = Me.ddAppointmentDate
        Me.colInvoiceItemAppointmentGUID.DisplayFormat.FormatString = "d"
        Me.colInvoiceItemAppointmentGUID.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colInvoiceItemAppointmentGUID.FieldName = "Appointment.AppointmentGUID"
        Me.colInvoiceItemAppointmentGUID.Name = "colInvoiceItemAppointmentGUID"
        Me.colInvoiceItemAppointmentGUID.OptionsColumn.AllowEdit = False
        Me.colInvoiceItemAppointmentGUID.Visible = True
        Me.colInvoiceItemAppointmentGUID.VisibleIndex = 3
        '
        'ddAppointmentDate
        '
        Me.ddAppointmentDate.AutoHeight = False
        Me.ddAppointmentDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, False)})
        Me.ddAppointmentDate.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentGUID", "AppointmentGUID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AppointmentStartTime", "AppointmentStartTime", 20, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddAppointmentDate.DisplayFormat.FormatString = "d"
        Me.ddAppointmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ddAppointmentDate.DisplayMember = "AppointmentStartTime"
        Me.ddAppointmentDate.Name = "ddAppointmentDate"
        Me.ddAppointmentDate.NullText = "N/A"
        Me.ddAppointmentDate.ValueMember = "AppointmentGUID"
        '
        'colItemSellPriceLessDiscount
        '
        Me.colItemSellPriceLessDiscount.Caption = "ItemSellPriceLessDiscount"
        Me.colItemSellPriceLessDiscount.FieldName = "ItemSellPriceLessDiscount"
        Me.colItemSellPriceLessDiscount.Name = "colItemSellPriceLessDiscount"
        '
        'colRemove
        '
        Me.colRemove.AppearanceHeader.Options.UseTextOptions = True
        Me.colRemove.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRemove.Caption = "Remove"
        Me.colRemove.ColumnEdit = Me.btnRemove
        Me.colRemove.Name = "colRemove"
        Me.colRemove.Visible = True
        Me.colRemove.VisibleIndex = 10
        '
        'btnRemove
        '
        Me.btnRemove.AutoHeight = False
        Me.btnRemove.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnChangeStatus
        '
        Me.btnChangeStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangeStatus.Image = My.Resources.Resources.delete_16
        Me.btnChangeStatus.Location = New System.Drawing.Point(103, 621)
        Me.btnChangeStatus.Name = "btnChangeStatus"
        Me.btnChangeStatus.Size = New System.Drawing.Size(122, 27)
        Me.btnChangeStatus.StyleController = Me.LayoutControl1
        Me.btnChangeStatus.TabIndex = 52
        Me.btnChangeStatus.Text = "Change S&tatus"
        Me.btnChangeStatus.ToolTip = "Change Status"
        Me.btnChangeStatus.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtTotalPaid
        '
        Me.txtTotalPaid.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceTotalPaid", True))
        Me.txtTotalPaid.Location = New System.Drawing.Point(716, 285)
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTotalPaid.Properties.Appearance.Options.UseFont = True
        Me.txtTotalPaid.Properties.DisplayFormat.FormatString = "c2"
        Me.txtTotalPaid.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalPaid.Properties.EditFormat.FormatString = "c2"
        Me.txtTotalPaid.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalPaid.Properties.Mask.EditMask = "c"
        Me.txtTotalPaid.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalPaid.Properties.ReadOnly = True
        Me.txtTotalPaid.Size = New System.Drawing.Size(50, 24)
        Me.txtTotalPaid.StyleController = Me.LayoutControl1
        Me.txtTotalPaid.TabIndex = 50
        '
        'txtBalanceOutstanding
        '
        Me.txtBalanceOutstanding.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceBalanceOwing", True))
        Me.txtBalanceOutstanding.Location = New System.Drawing.Point(716, 315)
        Me.txtBalanceOutstanding.Name = "txtBalanceOutstanding"
        Me.txtBalanceOutstanding.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBalanceOutstanding.Properties.Appearance.Options.UseFont = True
        Me.txtBalanceOutstanding.Properties.DisplayFormat.FormatString = "c2"
        Me.txtBalanceOutstanding.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBalanceOutstanding.Properties.EditFormat.FormatString = "c2"
        Me.txtBalanceOutstanding.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBalanceOutstanding.Properties.Mask.EditMask = "c"
        Me.txtBalanceOutstanding.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBalanceOutstanding.Properties.ReadOnly = True
        Me.txtBalanceOutstanding.Size = New System.Drawing.Size(50, 24)
        Me.txtBalanceOutstanding.StyleController = Me.LayoutControl1
        Me.txtBalanceOutstanding.TabIndex = 50
        '
        'InvoiceGrandTotalTextEdit
        '
        Me.InvoiceGrandTotalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceGrandTotal", True))
        Me.InvoiceGrandTotalTextEdit.Location = New System.Drawing.Point(716, 255)
        Me.InvoiceGrandTotalTextEdit.Name = "InvoiceGrandTotalTextEdit"
        Me.InvoiceGrandTotalTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.InvoiceGrandTotalTextEdit.Properties.Appearance.Options.UseFont = True
        Me.InvoiceGrandTotalTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.InvoiceGrandTotalTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceGrandTotalTextEdit.Properties.EditFormat.FormatString = "c2"
        Me.InvoiceGrandTotalTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceGrandTotalTextEdit.Properties.Mask.EditMask = "c"
        Me.InvoiceGrandTotalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InvoiceGrandTotalTextEdit.Properties.ReadOnly = True
        Me.InvoiceGrandTotalTextEdit.Size = New System.Drawing.Size(50, 24)
        Me.InvoiceGrandTotalTextEdit.StyleController = Me.LayoutControl1
        Me.InvoiceGrandTotalTextEdit.TabIndex = 50
        '
        'InvoiceGSTTotalTextEdit
        '
        Me.InvoiceGSTTotalTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceGSTTotal", True))
        Me.InvoiceGSTTotalTextEdit.Location = New System.Drawing.Point(716, 227)
        Me.InvoiceGSTTotalTextEdit.Name = "InvoiceGSTTotalTextEdit"
        Me.InvoiceGSTTotalTextEdit.Properties.DisplayFormat.FormatString = "c2"
        Me.InvoiceGSTTotalTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceGSTTotalTextEdit.Properties.EditFormat.FormatString = "c2"
        Me.InvoiceGSTTotalTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.InvoiceGSTTotalTextEdit.Properties.Mask.EditMask = "c"
        Me.InvoiceGSTTotalTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.InvoiceGSTTotalTextEdit.Properties.ReadOnly = True
        Me.InvoiceGSTTotalTextEdit.Size = New System.Drawing.Size(50, 22)
        Me.InvoiceGSTTotalTextEdit.StyleController = Me.LayoutControl1
        Me.InvoiceGSTTotalTextEdit.TabIndex = 46
        '
        'InvoiceCreatedByLookUpEdit
        '
        Me.InvoiceCreatedByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLEntryCreatedBy", True))
        Me.InvoiceCreatedByLookUpEdit.Location = New System.Drawing.Point(106, 555)
        Me.InvoiceCreatedByLookUpEdit.Name = "InvoiceCreatedByLookUpEdit"
        Me.InvoiceCreatedByLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 52, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName", 71, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.InvoiceCreatedByLookUpEdit.Properties.DataSource = Me.UsersBindingSource
        Me.InvoiceCreatedByLookUpEdit.Properties.DisplayMember = "UserFirstLastName"
        Me.InvoiceCreatedByLookUpEdit.Properties.NullText = ""
        Me.InvoiceCreatedByLookUpEdit.Properties.ReadOnly = True
        Me.InvoiceCreatedByLookUpEdit.Properties.ShowHeader = False
        Me.InvoiceCreatedByLookUpEdit.Properties.ValueMember = "UserID"
        Me.InvoiceCreatedByLookUpEdit.Size = New System.Drawing.Size(173, 22)
        Me.InvoiceCreatedByLookUpEdit.StyleController = Me.LayoutControl1
        Me.InvoiceCreatedByLookUpEdit.TabIndex = 37
        '
        'ClientPractitionerIDLookUpEdit
        '
        Me.ClientPractitionerIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLPractitionerID", True))
        Me.ClientPractitionerIDLookUpEdit.Enabled = False
        Me.ClientPractitionerIDLookUpEdit.Location = New System.Drawing.Point(106, 527)
        Me.ClientPractitionerIDLookUpEdit.Name = "ClientPractitionerIDLookUpEdit"
        Me.ClientPractitionerIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientPractitionerIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 52, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName", 71, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ClientPractitionerIDLookUpEdit.Properties.DataSource = Me.UsersBindingSource
        Me.ClientPractitionerIDLookUpEdit.Properties.DisplayMember = "UserFullName"
        Me.ClientPractitionerIDLookUpEdit.Properties.NullText = ""
        Me.ClientPractitionerIDLookUpEdit.Properties.ShowHeader = False
        Me.ClientPractitionerIDLookUpEdit.Properties.ValueMember = "UserID"
        Me.ClientPractitionerIDLookUpEdit.Size = New System.Drawing.Size(173, 22)
        Me.ClientPractitionerIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.ClientPractitionerIDLookUpEdit.TabIndex = 39
        '
        'InvoiceNotesMemoEdit
        '
        Me.InvoiceNotesMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "GLTransactionNotes", True))
        Me.InvoiceNotesMemoEdit.Location = New System.Drawing.Point(106, 499)
        Me.InvoiceNotesMemoEdit.Name = "InvoiceNotesMemoEdit"
        Me.InvoiceNotesMemoEdit.Size = New System.Drawing.Size(173, 22)
        Me.InvoiceNotesMemoEdit.StyleController = Me.LayoutControl1
        Me.InvoiceNotesMemoEdit.TabIndex = 35
        '
        'ddStatus
        '
        Me.ddStatus.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceStatus", True))
        Me.ddStatus.Location = New System.Drawing.Point(618, 15)
        Me.ddStatus.MinimumSize = New System.Drawing.Size(0, 20)
        Me.ddStatus.Name = "ddStatus"
        Me.ddStatus.Properties.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[False]
        Me.ddStatus.Properties.AllowMouseWheel = False
        Me.ddStatus.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ddStatus.Properties.Appearance.Options.UseForeColor = True
        Me.ddStatus.Properties.Appearance.Options.UseTextOptions = True
        Me.ddStatus.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddStatus.Properties.AutoHeight = False
        Me.ddStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, True)})
        Me.ddStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Status", "Status")})
        Me.ddStatus.Properties.DisplayMember = "Status"
        Me.ddStatus.Properties.NullText = ""
        Me.ddStatus.Properties.ReadOnly = True
        Me.ddStatus.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ddStatus.Properties.UseReadOnlyAppearance = False
        Me.ddStatus.Properties.ValueMember = "ID"
        Me.ddStatus.Size = New System.Drawing.Size(148, 20)
        Me.ddStatus.StyleController = Me.LayoutControl1
        Me.ddStatus.TabIndex = 68
        '
        'txtRebateTotal
        '
        Me.txtRebateTotal.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceRebateTotal", True))
        Me.txtRebateTotal.Location = New System.Drawing.Point(716, 409)
        Me.txtRebateTotal.Name = "txtRebateTotal"
        Me.txtRebateTotal.Properties.DisplayFormat.FormatString = "c2"
        Me.txtRebateTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRebateTotal.Properties.EditFormat.FormatString = "c2"
        Me.txtRebateTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRebateTotal.Properties.Mask.EditMask = "c"
        Me.txtRebateTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtRebateTotal.Properties.ReadOnly = True
        Me.txtRebateTotal.Size = New System.Drawing.Size(50, 22)
        Me.txtRebateTotal.StyleController = Me.LayoutControl1
        Me.txtRebateTotal.TabIndex = 80
        '
        'txtLoyaltyTotal
        '
        Me.txtLoyaltyTotal.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceLoyaltyTotal", True))
        Me.txtLoyaltyTotal.Location = New System.Drawing.Point(716, 437)
        Me.txtLoyaltyTotal.Name = "txtLoyaltyTotal"
        Me.txtLoyaltyTotal.Properties.DisplayFormat.FormatString = "c2"
        Me.txtLoyaltyTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtLoyaltyTotal.Properties.EditFormat.FormatString = "c2"
        Me.txtLoyaltyTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtLoyaltyTotal.Properties.Mask.EditMask = "c"
        Me.txtLoyaltyTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLoyaltyTotal.Properties.ReadOnly = True
        Me.txtLoyaltyTotal.Size = New System.Drawing.Size(50, 22)
        Me.txtLoyaltyTotal.StyleController = Me.LayoutControl1
        Me.txtLoyaltyTotal.TabIndex = 81
        '
        'txtGapTotal
        '
        Me.txtGapTotal.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.InvoicesBindingSource, "InvoiceGapTotal", True))
        Me.txtGapTotal.Location = New System.Drawing.Point(716, 465)
        Me.txtGapTotal.Name = "txtGapTotal"
        Me.txtGapTotal.Properties.DisplayFormat.FormatString = "c2"
        Me.txtGapTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGapTotal.Properties.EditFormat.FormatString = "c2"
        Me.txtGapTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGapTotal.Properties.Mask.EditMask = "c"
        Me.txtGapTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGapTotal.Properties.ReadOnly = True
        Me.txtGapTotal.Size = New System.Drawing.Size(50, 22)
        Me.txtGapTotal.StyleController = Me.LayoutControl1
        Me.txtGapTotal.TabIndex = 82
        '
        'btnViewClaimDetails
        '
        Me.btnViewClaimDetails.Location = New System.Drawing.Point(589, 376)
        Me.btnViewClaimDetails.Name = "btnViewClaimDetails"
        Me.btnViewClaimDetails.Size = New System.Drawing.Size(177, 27)
        Me.btnViewClaimDetails.StyleController = Me.LayoutControl1
        Me.btnViewClaimDetails.TabIndex = 83
        Me.btnViewClaimDetails.Text = "View Claim Details"
        '
        'btnConvertToInvoice
        '
        Me.btnConvertToInvoice.Location = New System.Drawing.Point(476, 621)
        Me.btnConvertToInvoice.Name = "btnConvertToInvoice"
        Me.btnConvertToInvoice.Size = New System.Drawing.Size(114, 27)
        Me.btnConvertToInvoice.StyleController = Me.LayoutControl1
        Me.btnConvertToInvoice.TabIndex = 84
        Me.btnConvertToInvoice.Text = "Convert to Invoice"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem30, Me.grpLayoutClientInvoice, Me.EmptySpaceItem2, Me.LayoutControlItem23, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem25, Me.EmptySpaceItem7, Me.ConToInvLayoutControlItem, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(781, 663)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AllowHide = False
        Me.LayoutControlItem2.Control = Me.btnSave
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(601, 606)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.ShowInCustomizationForm = False
        Me.LayoutControlItem2.Size = New System.Drawing.Size(80, 33)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.AllowHide = False
        Me.LayoutControlItem30.Control = Me.btnClose
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(681, 606)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.ShowInCustomizationForm = False
        Me.LayoutControlItem30.Size = New System.Drawing.Size(76, 33)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'grpLayoutClientInvoice
        '
        Me.grpLayoutClientInvoice.AppearanceTabPage.Header.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.Options.UseTextOptions = True
        Me.grpLayoutClientInvoice.AppearanceTabPage.HeaderHotTracked.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grpLayoutClientInvoice.CustomizationFormText = "LayoutControlGroup7"
        Me.grpLayoutClientInvoice.GroupBordersVisible = False
        Me.grpLayoutClientInvoice.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem15, Me.lciInvoiceId, Me.LayoutControlItem18, Me.btnAddNewItemLayoutControlItem, Me.lciInvoiceDate, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem20, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem22, Me.PaidLayoutItem, Me.LayoutControlItem8, Me.PaymentDetailsLayoutItem, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem, Me.EmptySpaceItem5, Me.LayoutControlItem24, Me.LayoutControlItem21, Me.EmptySpaceItem6, Me.SplitterItem1, Me.SplitterItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem8, Me.lciGLHistory, Me.EmptySpaceItem1, Me.lciMedicareClaim, Me.RebateLayoutControlItem, Me.LoyaltyLayoutControlItem, Me.GapLayoutControlItem, Me.ViewClaimLayoutControlItem})
        Me.grpLayoutClientInvoice.Location = New System.Drawing.Point(0, 0)
        Me.grpLayoutClientInvoice.Name = "grpLayoutClientInvoice"
        Me.grpLayoutClientInvoice.OptionsItemText.TextToControlDistance = 5
        Me.grpLayoutClientInvoice.Size = New System.Drawing.Size(757, 606)
        Me.grpLayoutClientInvoice.Text = "Client Invoice"
        Me.grpLayoutClientInvoice.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AllowHide = False
        Me.LayoutControlItem16.Control = Me.grdInvoiceItems
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.ShowInCustomizationForm = False
        Me.LayoutControlItem16.Size = New System.Drawing.Size(725, 86)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AllowHide = False
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem15.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem15.Control = Me.InvoiceSellPriceTotalTextEdit
        Me.LayoutControlItem15.CustomizationFormText = "Sell Price Total:"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(574, 156)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.ShowInCustomizationForm = False
        Me.LayoutControlItem15.Size = New System.Drawing.Size(183, 28)
        Me.LayoutControlItem15.Text = "Sell Price Total:"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(122, 16)
        '
        'lciInvoiceId
        '
        Me.lciInvoiceId.AllowHide = False
        Me.lciInvoiceId.Control = Me.InvoiceIDTextEdit
        Me.lciInvoiceId.CustomizationFormText = "Invoice ID:"
        Me.lciInvoiceId.Location = New System.Drawing.Point(0, 0)
        Me.lciInvoiceId.MaxSize = New System.Drawing.Size(126, 24)
        Me.lciInvoiceId.MinSize = New System.Drawing.Size(126, 24)
        Me.lciInvoiceId.Name = "lciInvoiceId"
        Me.lciInvoiceId.ShowInCustomizationForm = False
        Me.lciInvoiceId.Size = New System.Drawing.Size(126, 24)
        Me.lciInvoiceId.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciInvoiceId.Text = "Invoice ID:"
        Me.lciInvoiceId.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciInvoiceId.TextSize = New System.Drawing.Size(61, 16)
        Me.lciInvoiceId.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AllowHide = False
        Me.LayoutControlItem18.Control = Me.ddStatus
        Me.LayoutControlItem18.CustomizationFormText = "Status:"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(557, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.ShowInCustomizationForm = False
        Me.LayoutControlItem18.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Status:"
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(41, 16)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'btnAddNewItemLayoutControlItem
        '
        Me.btnAddNewItemLayoutControlItem.AllowHide = False
        Me.btnAddNewItemLayoutControlItem.Control = Me.btnAddNewItem
        Me.btnAddNewItemLayoutControlItem.CustomizationFormText = "LayoutControlItem20"
        Me.btnAddNewItemLayoutControlItem.Location = New System.Drawing.Point(0, 24)
        Me.btnAddNewItemLayoutControlItem.MaxSize = New System.Drawing.Size(0, 40)
        Me.btnAddNewItemLayoutControlItem.MinSize = New System.Drawing.Size(102, 40)
        Me.btnAddNewItemLayoutControlItem.Name = "btnAddNewItemLayoutControlItem"
        Me.btnAddNewItemLayoutControlItem.ShowInCustomizationForm = False
        Me.btnAddNewItemLayoutControlItem.Size = New System.Drawing.Size(757, 40)
        Me.btnAddNewItemLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.btnAddNewItemLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.btnAddNewItemLayoutControlItem.TextVisible = False
        '
        'lciInvoiceDate
        '
        Me.lciInvoiceDate.AllowHide = False
        Me.lciInvoiceDate.Control = Me.InvoiceDateDateEdit
        Me.lciInvoiceDate.CustomizationFormText = "Invoice Date:"
        Me.lciInvoiceDate.Location = New System.Drawing.Point(126, 0)
        Me.lciInvoiceDate.MaxSize = New System.Drawing.Size(204, 24)
        Me.lciInvoiceDate.MinSize = New System.Drawing.Size(204, 24)
        Me.lciInvoiceDate.Name = "lciInvoiceDate"
        Me.lciInvoiceDate.ShowInCustomizationForm = False
        Me.lciInvoiceDate.Size = New System.Drawing.Size(204, 24)
        Me.lciInvoiceDate.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciInvoiceDate.Text = "Invoice Date:"
        Me.lciInvoiceDate.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AllowHide = False
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem14.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem14.Control = Me.InvoiceDiscountTotalTextEdit
        Me.LayoutControlItem14.CustomizationFormText = "Discount Total:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(574, 184)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.ShowInCustomizationForm = False
        Me.LayoutControlItem14.Size = New System.Drawing.Size(183, 28)
        Me.LayoutControlItem14.Text = "Discount Total:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AllowHide = False
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem13.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem13.Control = Me.InvoiceGSTTotalTextEdit
        Me.LayoutControlItem13.CustomizationFormText = "GST Total:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(574, 212)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.ShowInCustomizationForm = False
        Me.LayoutControlItem13.Size = New System.Drawing.Size(183, 28)
        Me.LayoutControlItem13.Text = "GST Total:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AllowHide = False
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem12.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem12.Control = Me.InvoiceGrandTotalTextEdit
        Me.LayoutControlItem12.CustomizationFormText = "Grand Total:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(574, 240)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.ShowInCustomizationForm = False
        Me.LayoutControlItem12.Size = New System.Drawing.Size(183, 30)
        Me.LayoutControlItem12.Text = "Grand Total:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(122, 17)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.InvoicePrivateNotesMemoEdit
        Me.LayoutControlItem20.CustomizationFormText = "Private Notes"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(270, 484)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(304, 28)
        Me.LayoutControlItem20.Text = "Private Notes"
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AllowHide = False
        Me.LayoutControlItem9.Control = Me.ClientPractitionerIDLookUpEdit
        Me.LayoutControlItem9.CustomizationFormText = "Practitioner:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 512)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.ShowInCustomizationForm = False
        Me.LayoutControlItem9.Size = New System.Drawing.Size(270, 28)
        Me.LayoutControlItem9.Text = "Practitioner:"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AllowHide = False
        Me.LayoutControlItem7.Control = Me.InvoiceCreatedByLookUpEdit
        Me.LayoutControlItem7.CustomizationFormText = "Created By:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 540)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.ShowInCustomizationForm = False
        Me.LayoutControlItem7.Size = New System.Drawing.Size(270, 28)
        Me.LayoutControlItem7.Text = "Created By:"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.AllowHide = False
        Me.LayoutControlItem22.Control = Me.btnEditTemplateSelection
        Me.LayoutControlItem22.CustomizationFormText = "Invoice Template"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 568)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.ShowInCustomizationForm = False
        Me.LayoutControlItem22.Size = New System.Drawing.Size(270, 28)
        Me.LayoutControlItem22.Text = "Invoice Template:"
        Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'PaidLayoutItem
        '
        Me.PaidLayoutItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PaidLayoutItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PaidLayoutItem.Control = Me.txtTotalPaid
        Me.PaidLayoutItem.CustomizationFormText = "Paid:"
        Me.PaidLayoutItem.Location = New System.Drawing.Point(574, 270)
        Me.PaidLayoutItem.Name = "PaidLayoutItem"
        Me.PaidLayoutItem.Size = New System.Drawing.Size(183, 30)
        Me.PaidLayoutItem.Text = "Paid:"
        Me.PaidLayoutItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem8.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem8.Control = Me.txtBalanceOutstanding
        Me.LayoutControlItem8.CustomizationFormText = "Balance:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(574, 300)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(183, 30)
        Me.LayoutControlItem8.Text = "Balance:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 17)
        '
        'PaymentDetailsLayoutItem
        '
        Me.PaymentDetailsLayoutItem.Control = Me.grdPaymentDetails
        Me.PaymentDetailsLayoutItem.CustomizationFormText = "Payment Details"
        Me.PaymentDetailsLayoutItem.Location = New System.Drawing.Point(0, 156)
        Me.PaymentDetailsLayoutItem.Name = "PaymentDetailsLayoutItem"
        Me.PaymentDetailsLayoutItem.Size = New System.Drawing.Size(574, 322)
        Me.PaymentDetailsLayoutItem.Text = "Payment Details"
        Me.PaymentDetailsLayoutItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.PaymentDetailsLayoutItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.InvoiceNotesMemoEdit
        Me.LayoutControlItem11.CustomizationFormText = "Notes:"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 484)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(270, 28)
        Me.LayoutControlItem11.Text = "Notes:"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AllowHide = False
        Me.LayoutControlItem10.Control = Me.InvoiceLocationIDLookUpEdit
        Me.LayoutControlItem10.CustomizationFormText = "Location:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(270, 512)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.ShowInCustomizationForm = False
        Me.LayoutControlItem10.Size = New System.Drawing.Size(304, 28)
        Me.LayoutControlItem10.Text = "Location:"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LinkToInvoiceOrClientHyperlinkEditLayoutControlItem
        '
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.AllowHide = False
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Control = Me.LinkToInvoiceOrClientHyperlinkEdit
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.CustomizationFormText = "Linked to Invoice:"
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Location = New System.Drawing.Point(270, 540)
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Name = "LinkToInvoiceOrClientHyperlinkEditLayoutControlItem"
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.ShowInCustomizationForm = False
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Size = New System.Drawing.Size(304, 28)
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Text = "Linked to Invoice:"
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.TextSize = New System.Drawing.Size(99, 13)
        Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(725, 64)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(32, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnItmDown
        Me.LayoutControlItem24.Location = New System.Drawing.Point(725, 107)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(32, 33)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnItmUp
        Me.LayoutControlItem21.Location = New System.Drawing.Point(725, 74)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(32, 33)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(725, 140)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(32, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 150)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(757, 6)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 478)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(757, 6)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(574, 330)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(183, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(330, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(227, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGLHistory
        '
        Me.lciGLHistory.Control = Me.txtHistory
        Me.lciGLHistory.Location = New System.Drawing.Point(574, 484)
        Me.lciGLHistory.Name = "lciGLHistory"
        Me.lciGLHistory.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciGLHistory.Size = New System.Drawing.Size(183, 122)
        Me.lciGLHistory.Text = "History"
        Me.lciGLHistory.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGLHistory.TextSize = New System.Drawing.Size(122, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 596)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(574, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciMedicareClaim
        '
        Me.lciMedicareClaim.Control = Me.MedicareClaimHyperlinkEdit
        Me.lciMedicareClaim.Location = New System.Drawing.Point(270, 568)
        Me.lciMedicareClaim.Name = "lciMedicareClaim"
        Me.lciMedicareClaim.ShowInCustomizationForm = False
        Me.lciMedicareClaim.Size = New System.Drawing.Size(304, 28)
        Me.lciMedicareClaim.Text = "Medicare/DVA Claim:"
        Me.lciMedicareClaim.TextSize = New System.Drawing.Size(122, 16)
        '
        'RebateLayoutControlItem
        '
        Me.RebateLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.RebateLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RebateLayoutControlItem.Control = Me.txtRebateTotal
        Me.RebateLayoutControlItem.Location = New System.Drawing.Point(574, 394)
        Me.RebateLayoutControlItem.Name = "RebateLayoutControlItem"
        Me.RebateLayoutControlItem.Size = New System.Drawing.Size(183, 28)
        Me.RebateLayoutControlItem.Text = "Rebate Total:"
        Me.RebateLayoutControlItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'LoyaltyLayoutControlItem
        '
        Me.LoyaltyLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LoyaltyLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LoyaltyLayoutControlItem.Control = Me.txtLoyaltyTotal
        Me.LoyaltyLayoutControlItem.Location = New System.Drawing.Point(574, 422)
        Me.LoyaltyLayoutControlItem.Name = "LoyaltyLayoutControlItem"
        Me.LoyaltyLayoutControlItem.Size = New System.Drawing.Size(183, 28)
        Me.LoyaltyLayoutControlItem.Text = "Loyalty Total:"
        Me.LoyaltyLayoutControlItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'GapLayoutControlItem
        '
        Me.GapLayoutControlItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.GapLayoutControlItem.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GapLayoutControlItem.Control = Me.txtGapTotal
        Me.GapLayoutControlItem.Location = New System.Drawing.Point(574, 450)
        Me.GapLayoutControlItem.Name = "GapLayoutControlItem"
        Me.GapLayoutControlItem.Size = New System.Drawing.Size(183, 28)
        Me.GapLayoutControlItem.Text = "Gap Total:"
        Me.GapLayoutControlItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'ViewClaimLayoutControlItem
        '
        Me.ViewClaimLayoutControlItem.Control = Me.btnViewClaimDetails
        Me.ViewClaimLayoutControlItem.Location = New System.Drawing.Point(574, 340)
        Me.ViewClaimLayoutControlItem.Name = "ViewClaimLayoutControlItem"
        Me.ViewClaimLayoutControlItem.Size = New System.Drawing.Size(183, 54)
        Me.ViewClaimLayoutControlItem.Text = "Claim Status"
        Me.ViewClaimLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ViewClaimLayoutControlItem.TextSize = New System.Drawing.Size(122, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHide = False
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(591, 606)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.ShowInCustomizationForm = False
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AllowHide = False
        Me.LayoutControlItem23.Control = Me.btnEmail
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(216, 606)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.ShowInCustomizationForm = False
        Me.LayoutControlItem23.Size = New System.Drawing.Size(125, 33)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AllowHide = False
        Me.LayoutControlItem3.Control = Me.btnChangeStatus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(88, 606)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.ShowInCustomizationForm = False
        Me.LayoutControlItem3.Size = New System.Drawing.Size(128, 33)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnNewPayment
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(341, 606)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnPrint
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 606)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(78, 33)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(78, 606)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'ConToInvLayoutControlItem
        '
        Me.ConToInvLayoutControlItem.Control = Me.btnConvertToInvoice
        Me.ConToInvLayoutControlItem.Location = New System.Drawing.Point(461, 606)
        Me.ConToInvLayoutControlItem.Name = "ConToInvLayoutControlItem"
        Me.ConToInvLayoutControlItem.Size = New System.Drawing.Size(120, 33)
        Me.ConToInvLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConToInvLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(581, 606)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 31)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Nothing
        Me.TabbedControlGroup1.SelectedTabPageIndex = -1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(670, 295)
        '
        'InvoiceView
        '
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "InvoiceView"
        Me.Size = New System.Drawing.Size(775, 627)
        CType(Me.InvoicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoicesItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceDiscountTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.MedicareClaimHyperlinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHistory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddGLGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPaymentNoLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemovePayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoicePrivateNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkToInvoiceOrClientHyperlinkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEditTemplateSelection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceLocationIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceSellPriceTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCurrencyTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddAppointmentDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalPaid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalanceOutstanding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceGrandTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceGSTTotalTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceCreatedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPractitionerIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRebateTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoyaltyTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGapTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLayoutClientInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInvoiceId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddNewItemLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaidLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDetailsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkToInvoiceOrClientHyperlinkEditLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGLHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMedicareClaim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RebateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoyaltyLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GapLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewClaimLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConToInvLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdPartyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
