Namespace vellaLix.UI
Partial Class PaymentView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentView))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.ChequeNoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaymentRecordViewLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrint = New DevExpress.XtraEditors.DropDownButton()
        Me.txtHistory = New DevExpress.XtraEditors.MemoEdit()
        Me.RefundsPopupContainer = New DevExpress.XtraEditors.PopupContainerControl()
        Me.grdRefunds = New DevExpress.XtraGrid.GridControl()
        Me.gvRefunds = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRefGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRefGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RefGLIDHyperLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colRefAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRefund = New DevExpress.XtraEditors.SimpleButton()
        Me.ddLocation = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblBalanceMessage = New DevExpress.XtraEditors.LabelControl()
        Me.TotalAmountAssignedTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnAddInvoice = New DevExpress.XtraEditors.SimpleButton()
        Me.grdPayInvoices = New DevExpress.XtraGrid.GridControl()
        Me.gvPayInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colInvoiceGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.InvoiceNoHyperLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOutstanding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repositoryCurrencyEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colRemove = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRemoveInvoice = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colInvoiceAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaidGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEditRemove = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.PaymentIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentNotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PaymentAmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentDateDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PaymentAcceptedByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.PaymentTypeGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.AccountCreditAmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txtRefundsTotal = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBalanceMessageLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.ChequeNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentRecordViewLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PaymentRecordViewLayout.SuspendLayout()
        CType(Me.txtHistory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundsPopupContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RefundsPopupContainer.SuspendLayout()
        CType(Me.grdRefunds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRefunds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefGLIDHyperLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAmountAssignedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPayInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPayInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceNoHyperLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryCurrencyEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemoveInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentAmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentAcceptedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentTypeGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountCreditAmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefundsTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBalanceMessageLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChequeNoTextEdit
        '
        Me.ChequeNoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "ChequeNumber", True))
        Me.ChequeNoTextEdit.Enabled = False
        Me.ChequeNoTextEdit.Location = New System.Drawing.Point(395, 75)
        Me.ChequeNoTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ChequeNoTextEdit.Name = "ChequeNoTextEdit"
        Me.ChequeNoTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ChequeNoTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ChequeNoTextEdit.Size = New System.Drawing.Size(340, 22)
        Me.ChequeNoTextEdit.StyleController = Me.PaymentRecordViewLayout
        Me.ChequeNoTextEdit.TabIndex = 2
        '
        'PaymentRecordViewLayout
        '
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnPrint)
        Me.PaymentRecordViewLayout.Controls.Add(Me.txtHistory)
        Me.PaymentRecordViewLayout.Controls.Add(Me.RefundsPopupContainer)
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnRefund)
        Me.PaymentRecordViewLayout.Controls.Add(Me.ddLocation)
        Me.PaymentRecordViewLayout.Controls.Add(Me.lblBalanceMessage)
        Me.PaymentRecordViewLayout.Controls.Add(Me.TotalAmountAssignedTextEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnAddInvoice)
        Me.PaymentRecordViewLayout.Controls.Add(Me.grdPayInvoices)
        Me.PaymentRecordViewLayout.Controls.Add(Me.ChequeNoTextEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnPrintPreview)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentIDTextEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentNotesMemoEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnClose)
        Me.PaymentRecordViewLayout.Controls.Add(Me.btnSave)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentAmountTextEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentDateDateEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentAcceptedByLookUpEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.PaymentTypeGUIDLookUpEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.AccountCreditAmountTextEdit)
        Me.PaymentRecordViewLayout.Controls.Add(Me.txtRefundsTotal)
        Me.PaymentRecordViewLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PaymentRecordViewLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.PaymentRecordViewLayout.Location = New System.Drawing.Point(0, 0)
        Me.PaymentRecordViewLayout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentRecordViewLayout.Name = "PaymentRecordViewLayout"
        Me.PaymentRecordViewLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(892, 245, 483, 402))
        Me.PaymentRecordViewLayout.OptionsView.DrawAdornerLayer = DevExpress.Utils.DefaultBoolean.[True]
        Me.PaymentRecordViewLayout.OptionsView.HighlightDisabledItem = True
        Me.PaymentRecordViewLayout.OptionsView.HighlightFocusedItem = True
        Me.PaymentRecordViewLayout.Root = Me.LayoutControlGroup1
        Me.PaymentRecordViewLayout.Size = New System.Drawing.Size(750, 667)
        Me.PaymentRecordViewLayout.TabIndex = 89
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(15, 625)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(114, 27)
        Me.btnPrint.StyleController = Me.PaymentRecordViewLayout
        Me.btnPrint.TabIndex = 75
        Me.btnPrint.Text = "Print"
        '
        'txtHistory
        '
        Me.txtHistory.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLHistory", True))
        Me.txtHistory.Location = New System.Drawing.Point(369, 515)
        Me.txtHistory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.Properties.ReadOnly = True
        Me.txtHistory.Size = New System.Drawing.Size(356, 61)
        Me.txtHistory.StyleController = Me.PaymentRecordViewLayout
        Me.txtHistory.TabIndex = 74
        '
        'RefundsPopupContainer
        '
        Me.RefundsPopupContainer.Controls.Add(Me.grdRefunds)
        Me.RefundsPopupContainer.Location = New System.Drawing.Point(278, 5)
        Me.RefundsPopupContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RefundsPopupContainer.Name = "RefundsPopupContainer"
        Me.RefundsPopupContainer.Size = New System.Drawing.Size(268, 150)
        Me.RefundsPopupContainer.TabIndex = 73
        '
        'grdRefunds
        '
        Me.grdRefunds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRefunds.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdRefunds.Location = New System.Drawing.Point(0, 0)
        Me.grdRefunds.MainView = Me.gvRefunds
        Me.grdRefunds.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdRefunds.Name = "grdRefunds"
        Me.grdRefunds.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RefGLIDHyperLinkEdit})
        Me.grdRefunds.Size = New System.Drawing.Size(268, 150)
        Me.grdRefunds.TabIndex = 0
        Me.grdRefunds.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRefunds})
        '
        'gvRefunds
        '
        Me.gvRefunds.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRefGLGUID, Me.colRefGLID, Me.colRefAmount})
        Me.gvRefunds.GridControl = Me.grdRefunds
        Me.gvRefunds.Name = "gvRefunds"
        Me.gvRefunds.OptionsView.ShowGroupPanel = False
        '
        'colRefGLGUID
        '
        Me.colRefGLGUID.Caption = "GLGUID"
        Me.colRefGLGUID.FieldName = "GLGUID"
        Me.colRefGLGUID.Name = "colRefGLGUID"
        '
        'colRefGLID
        '
        Me.colRefGLID.AppearanceCell.Options.UseTextOptions = True
        Me.colRefGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefGLID.AppearanceHeader.Options.UseTextOptions = True
        Me.colRefGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefGLID.Caption = "ID"
        Me.colRefGLID.ColumnEdit = Me.RefGLIDHyperLinkEdit
        Me.colRefGLID.FieldName = "GLID"
        Me.colRefGLID.Name = "colRefGLID"
        Me.colRefGLID.Visible = True
        Me.colRefGLID.VisibleIndex = 0
        '
        'RefGLIDHyperLinkEdit
        '
        Me.RefGLIDHyperLinkEdit.AutoHeight = False
        Me.RefGLIDHyperLinkEdit.Name = "RefGLIDHyperLinkEdit"
        Me.RefGLIDHyperLinkEdit.SingleClick = True
        '
        'colRefAmount
        '
        Me.colRefAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colRefAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colRefAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefAmount.Caption = "Amount"
        Me.colRefAmount.DisplayFormat.FormatString = "c2"
        Me.colRefAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRefAmount.FieldName = "GLAmount"
        Me.colRefAmount.Name = "colRefAmount"
        Me.colRefAmount.Visible = True
        Me.colRefAmount.VisibleIndex = 1
        '
        'btnRefund
        '
        Me.btnRefund.Location = New System.Drawing.Point(285, 625)
        Me.btnRefund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRefund.Name = "btnRefund"
        Me.btnRefund.Size = New System.Drawing.Size(114, 27)
        Me.btnRefund.StyleController = Me.PaymentRecordViewLayout
        Me.btnRefund.TabIndex = 71
        Me.btnRefund.Text = "Refund..."
        '
        'ddLocation
        '
        Me.ddLocation.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLLocationID", True))
        Me.ddLocation.Location = New System.Drawing.Point(269, 484)
        Me.ddLocation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Name2", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddLocation.Properties.NullText = ""
        Me.ddLocation.Properties.ShowFooter = False
        Me.ddLocation.Properties.SortColumnIndex = 1
        Me.ddLocation.Size = New System.Drawing.Size(84, 22)
        Me.ddLocation.StyleController = Me.PaymentRecordViewLayout
        Me.ddLocation.TabIndex = 69
        '
        'lblBalanceMessage
        '
        Me.lblBalanceMessage.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblBalanceMessage.Appearance.BorderColor = System.Drawing.Color.Black
        Me.lblBalanceMessage.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBalanceMessage.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblBalanceMessage.Appearance.Options.UseBackColor = True
        Me.lblBalanceMessage.Appearance.Options.UseBorderColor = True
        Me.lblBalanceMessage.Appearance.Options.UseFont = True
        Me.lblBalanceMessage.Appearance.Options.UseForeColor = True
        Me.lblBalanceMessage.Appearance.Options.UseTextOptions = True
        Me.lblBalanceMessage.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBalanceMessage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBalanceMessage.Location = New System.Drawing.Point(15, 592)
        Me.lblBalanceMessage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblBalanceMessage.Name = "lblBalanceMessage"
        Me.lblBalanceMessage.Size = New System.Drawing.Size(720, 27)
        Me.lblBalanceMessage.StyleController = Me.PaymentRecordViewLayout
        Me.lblBalanceMessage.TabIndex = 68
        Me.lblBalanceMessage.Text = "Invoices + Credit + Refunds must equal Payment Amount"
        '
        'TotalAmountAssignedTextEdit
        '
        Me.TotalAmountAssignedTextEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalAmountAssignedTextEdit.Location = New System.Drawing.Point(604, 458)
        Me.TotalAmountAssignedTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TotalAmountAssignedTextEdit.Name = "TotalAmountAssignedTextEdit"
        Me.TotalAmountAssignedTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmountAssignedTextEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalAmountAssignedTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalAmountAssignedTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TotalAmountAssignedTextEdit.Properties.DisplayFormat.FormatString = "c"
        Me.TotalAmountAssignedTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalAmountAssignedTextEdit.Properties.EditFormat.FormatString = "c"
        Me.TotalAmountAssignedTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalAmountAssignedTextEdit.Properties.Mask.EditMask = "\$(\d{1,3}(\,\d{3})*|(\d+))(\.\d{2})"
        Me.TotalAmountAssignedTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalAmountAssignedTextEdit.Properties.ReadOnly = True
        Me.TotalAmountAssignedTextEdit.Size = New System.Drawing.Size(131, 26)
        Me.TotalAmountAssignedTextEdit.StyleController = Me.PaymentRecordViewLayout
        Me.TotalAmountAssignedTextEdit.TabIndex = 67
        '
        'btnAddInvoice
        '
        Me.btnAddInvoice.Image = Global.My.Resources.Resources.add_16
        Me.btnAddInvoice.Location = New System.Drawing.Point(155, 625)
        Me.btnAddInvoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddInvoice.Name = "btnAddInvoice"
        Me.btnAddInvoice.Size = New System.Drawing.Size(124, 27)
        Me.btnAddInvoice.StyleController = Me.PaymentRecordViewLayout
        Me.btnAddInvoice.TabIndex = 3
        Me.btnAddInvoice.Text = "Add Invoice..."
        '
        'grdPayInvoices
        '
        Me.grdPayInvoices.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.grdPayInvoices.Location = New System.Drawing.Point(15, 140)
        Me.grdPayInvoices.MainView = Me.gvPayInvoices
        Me.grdPayInvoices.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdPayInvoices.Name = "grdPayInvoices"
        Me.grdPayInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEditRemove, Me.btnRemoveInvoice, Me.repositoryCurrencyEdit, Me.InvoiceNoHyperLinkEdit})
        Me.grdPayInvoices.Size = New System.Drawing.Size(720, 254)
        Me.grdPayInvoices.TabIndex = 4
        Me.grdPayInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPayInvoices})
        '
        'gvPayInvoices
        '
        Me.gvPayInvoices.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvPayInvoices.Appearance.FooterPanel.Options.UseFont = True
        Me.gvPayInvoices.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.gvPayInvoices.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gvPayInvoices.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvPayInvoices.Appearance.ViewCaption.ForeColor = System.Drawing.Color.Red
        Me.gvPayInvoices.Appearance.ViewCaption.Options.UseFont = True
        Me.gvPayInvoices.Appearance.ViewCaption.Options.UseForeColor = True
        Me.gvPayInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colInvoiceGUID, Me.colInvoiceNo, Me.colInvoiceDate, Me.colOutstanding, Me.colPaid, Me.colRemove, Me.colInvoiceAmount, Me.colInvoiceGSTAmount, Me.colPaidGST})
        Me.gvPayInvoices.GridControl = Me.grdPayInvoices
        Me.gvPayInvoices.Name = "gvPayInvoices"
        Me.gvPayInvoices.OptionsCustomization.AllowColumnMoving = False
        Me.gvPayInvoices.OptionsCustomization.AllowFilter = False
        Me.gvPayInvoices.OptionsCustomization.AllowGroup = False
        Me.gvPayInvoices.OptionsMenu.EnableColumnMenu = False
        Me.gvPayInvoices.OptionsMenu.EnableFooterMenu = False
        Me.gvPayInvoices.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvPayInvoices.OptionsView.EnableAppearanceEvenRow = True
        Me.gvPayInvoices.OptionsView.EnableAppearanceOddRow = True
        Me.gvPayInvoices.OptionsView.ShowFooter = True
        Me.gvPayInvoices.OptionsView.ShowGroupPanel = False
        Me.gvPayInvoices.ViewCaption = "Read Only"
        '
        'colInvoiceGUID
        '
        Me.colInvoiceGUID.Caption = "GridColumn4"
        Me.colInvoiceGUID.FieldName = "InvoiceGUID"
        Me.colInvoiceGUID.Name = "colInvoiceGUID"
        Me.colInvoiceGUID.OptionsColumn.AllowEdit = False
        '
        'colInvoiceNo
        '
        Me.colInvoiceNo.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceNo.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceNo.Caption = "Inv. No."
        Me.colInvoiceNo.ColumnEdit = Me.InvoiceNoHyperLinkEdit
        Me.colInvoiceNo.FieldName = "InvoiceID"
        Me.colInvoiceNo.Name = "colInvoiceNo"
        Me.colInvoiceNo.Visible = True
        Me.colInvoiceNo.VisibleIndex = 0
        Me.colInvoiceNo.Width = 70
        '
        'InvoiceNoHyperLinkEdit
        '
        Me.InvoiceNoHyperLinkEdit.AutoHeight = False
        Me.InvoiceNoHyperLinkEdit.Name = "InvoiceNoHyperLinkEdit"
        Me.InvoiceNoHyperLinkEdit.SingleClick = True
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceDate.Caption = "Date"
        Me.colInvoiceDate.FieldName = "InvoiceDate"
        Me.colInvoiceDate.Name = "colInvoiceDate"
        Me.colInvoiceDate.OptionsColumn.AllowEdit = False
        Me.colInvoiceDate.Visible = True
        Me.colInvoiceDate.VisibleIndex = 1
        Me.colInvoiceDate.Width = 84
        '
        'colOutstanding
        '
        Me.colOutstanding.AppearanceCell.Options.UseTextOptions = True
        Me.colOutstanding.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOutstanding.AppearanceHeader.Options.UseTextOptions = True
        Me.colOutstanding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOutstanding.Caption = "Outstanding Balance"
        Me.colOutstanding.DisplayFormat.FormatString = "c"
        Me.colOutstanding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOutstanding.FieldName = "OutstandingBalance"
        Me.colOutstanding.Name = "colOutstanding"
        Me.colOutstanding.OptionsColumn.AllowEdit = False
        Me.colOutstanding.Visible = True
        Me.colOutstanding.VisibleIndex = 4
        Me.colOutstanding.Width = 137
        '
        'colPaid
        '
        Me.colPaid.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPaid.AppearanceCell.Options.UseFont = True
        Me.colPaid.AppearanceCell.Options.UseTextOptions = True
        Me.colPaid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPaid.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colPaid.AppearanceHeader.Options.UseFont = True
        Me.colPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.colPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPaid.Caption = "Paid"
        Me.colPaid.ColumnEdit = Me.repositoryCurrencyEdit
        Me.colPaid.FieldName = "PaidAmount"
        Me.colPaid.Name = "colPaid"
        Me.colPaid.OptionsColumn.AllowEdit = False
        Me.colPaid.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PaidAmount", "Invoices:  {0:c}")})
        Me.colPaid.Visible = True
        Me.colPaid.VisibleIndex = 5
        Me.colPaid.Width = 141
        '
        'repositoryCurrencyEdit
        '
        Me.repositoryCurrencyEdit.AutoHeight = False
        Me.repositoryCurrencyEdit.DisplayFormat.FormatString = "c"
        Me.repositoryCurrencyEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repositoryCurrencyEdit.EditFormat.FormatString = "c"
        Me.repositoryCurrencyEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.repositoryCurrencyEdit.Mask.EditMask = "c"
        Me.repositoryCurrencyEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.repositoryCurrencyEdit.Name = "repositoryCurrencyEdit"
        '
        'colRemove
        '
        Me.colRemove.AppearanceHeader.Options.UseTextOptions = True
        Me.colRemove.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRemove.Caption = "Remove"
        Me.colRemove.ColumnEdit = Me.btnRemoveInvoice
        Me.colRemove.Name = "colRemove"
        Me.colRemove.OptionsColumn.AllowEdit = False
        Me.colRemove.Visible = True
        Me.colRemove.VisibleIndex = 7
        '
        'btnRemoveInvoice
        '
        Me.btnRemoveInvoice.AutoHeight = False
        Me.btnRemoveInvoice.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.btnRemoveInvoice.Name = "btnRemoveInvoice"
        Me.btnRemoveInvoice.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colInvoiceAmount
        '
        Me.colInvoiceAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceAmount.Caption = "Inv. Amount"
        Me.colInvoiceAmount.DisplayFormat.FormatString = "c"
        Me.colInvoiceAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceAmount.FieldName = "InvoiceAmount"
        Me.colInvoiceAmount.Name = "colInvoiceAmount"
        Me.colInvoiceAmount.OptionsColumn.AllowEdit = False
        Me.colInvoiceAmount.Visible = True
        Me.colInvoiceAmount.VisibleIndex = 2
        Me.colInvoiceAmount.Width = 74
        '
        'colInvoiceGSTAmount
        '
        Me.colInvoiceGSTAmount.Caption = "Inv. GST"
        Me.colInvoiceGSTAmount.DisplayFormat.FormatString = "c"
        Me.colInvoiceGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceGSTAmount.FieldName = "InvoiceGSTAmount"
        Me.colInvoiceGSTAmount.Name = "colInvoiceGSTAmount"
        Me.colInvoiceGSTAmount.OptionsColumn.AllowEdit = False
        Me.colInvoiceGSTAmount.Visible = True
        Me.colInvoiceGSTAmount.VisibleIndex = 3
        '
        'colPaidGST
        '
        Me.colPaidGST.Caption = "GST Paid"
        Me.colPaidGST.DisplayFormat.FormatString = "c"
        Me.colPaidGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPaidGST.FieldName = "PaidGSTAmount"
        Me.colPaidGST.Name = "colPaidGST"
        Me.colPaidGST.OptionsColumn.AllowEdit = False
        Me.colPaidGST.Visible = True
        Me.colPaidGST.VisibleIndex = 6
        '
        'RepositoryItemHyperLinkEditRemove
        '
        Me.RepositoryItemHyperLinkEditRemove.AutoHeight = False
        Me.RepositoryItemHyperLinkEditRemove.Caption = "Remove"
        Me.RepositoryItemHyperLinkEditRemove.Name = "RepositoryItemHyperLinkEditRemove"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = Global.My.Resources.Resources.preview_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(14, 15)
        Me.btnPrintPreview.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(178, 27)
        Me.btnPrintPreview.StyleController = Me.PaymentRecordViewLayout
        Me.btnPrintPreview.TabIndex = 11
        Me.btnPrintPreview.Text = "P&review..."
        Me.btnPrintPreview.ToolTip = "Print Preview"
        '
        'PaymentIDTextEdit
        '
        Me.PaymentIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLID", True))
        Me.PaymentIDTextEdit.Enabled = False
        Me.PaymentIDTextEdit.Location = New System.Drawing.Point(129, 15)
        Me.PaymentIDTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentIDTextEdit.Name = "PaymentIDTextEdit"
        Me.PaymentIDTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaymentIDTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentIDTextEdit.Size = New System.Drawing.Size(50, 22)
        Me.PaymentIDTextEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentIDTextEdit.TabIndex = 65
        '
        'PaymentNotesMemoEdit
        '
        Me.PaymentNotesMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLTransactionNotes", True))
        Me.PaymentNotesMemoEdit.Location = New System.Drawing.Point(57, 512)
        Me.PaymentNotesMemoEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentNotesMemoEdit.Name = "PaymentNotesMemoEdit"
        Me.PaymentNotesMemoEdit.Size = New System.Drawing.Size(296, 63)
        Me.PaymentNotesMemoEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentNotesMemoEdit.TabIndex = 7
        '
        'btnClose
        '
        Me.btnClose.Image = Global.My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(632, 625)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(103, 27)
        Me.btnClose.StyleController = Me.PaymentRecordViewLayout
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Image = Global.My.Resources.Resources.save_16x16
        Me.btnSave.Location = New System.Drawing.Point(523, 625)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 27)
        Me.btnSave.StyleController = Me.PaymentRecordViewLayout
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Save"
        '
        'PaymentAmountTextEdit
        '
        Me.PaymentAmountTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLAmount", True))
        Me.PaymentAmountTextEdit.Location = New System.Drawing.Point(395, 15)
        Me.PaymentAmountTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentAmountTextEdit.Name = "PaymentAmountTextEdit"
        Me.PaymentAmountTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentAmountTextEdit.Properties.Appearance.Options.UseFont = True
        Me.PaymentAmountTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaymentAmountTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentAmountTextEdit.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentAmountTextEdit.Properties.AppearanceFocused.Options.UseFont = True
        Me.PaymentAmountTextEdit.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.PaymentAmountTextEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentAmountTextEdit.Properties.DisplayFormat.FormatString = "c"
        Me.PaymentAmountTextEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaymentAmountTextEdit.Properties.EditFormat.FormatString = "c"
        Me.PaymentAmountTextEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PaymentAmountTextEdit.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Optimistic
        Me.PaymentAmountTextEdit.Properties.Mask.BeepOnError = True
        Me.PaymentAmountTextEdit.Properties.Mask.EditMask = "c"
        Me.PaymentAmountTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaymentAmountTextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.PaymentAmountTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PaymentAmountTextEdit.Properties.ReadOnly = True
        Me.PaymentAmountTextEdit.Size = New System.Drawing.Size(340, 26)
        Me.PaymentAmountTextEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentAmountTextEdit.TabIndex = 0
        '
        'PaymentDateDateEdit
        '
        Me.PaymentDateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLTransactionDateTime", True))
        Me.PaymentDateDateEdit.EditValue = Nothing
        Me.PaymentDateDateEdit.Enabled = False
        Me.PaymentDateDateEdit.Location = New System.Drawing.Point(129, 43)
        Me.PaymentDateDateEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentDateDateEdit.Name = "PaymentDateDateEdit"
        Me.PaymentDateDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaymentDateDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentDateDateEdit.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.PaymentDateDateEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentDateDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("PaymentDateDateEdit.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.PaymentDateDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PaymentDateDateEdit.Size = New System.Drawing.Size(60, 24)
        Me.PaymentDateDateEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentDateDateEdit.TabIndex = 66
        '
        'PaymentAcceptedByLookUpEdit
        '
        Me.PaymentAcceptedByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLEntryCreatedBy", True))
        Me.PaymentAcceptedByLookUpEdit.Enabled = False
        Me.PaymentAcceptedByLookUpEdit.Location = New System.Drawing.Point(94, 484)
        Me.PaymentAcceptedByLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentAcceptedByLookUpEdit.Name = "PaymentAcceptedByLookUpEdit"
        Me.PaymentAcceptedByLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentAcceptedByLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 52, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "UserFullName", 71, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PaymentAcceptedByLookUpEdit.Properties.DisplayMember = "UserFirstLastName"
        Me.PaymentAcceptedByLookUpEdit.Properties.NullText = ""
        Me.PaymentAcceptedByLookUpEdit.Properties.ShowHeader = False
        Me.PaymentAcceptedByLookUpEdit.Properties.ValueMember = "UserID"
        Me.PaymentAcceptedByLookUpEdit.Size = New System.Drawing.Size(100, 22)
        Me.PaymentAcceptedByLookUpEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentAcceptedByLookUpEdit.TabIndex = 5
        '
        'PaymentTypeGUIDLookUpEdit
        '
        Me.PaymentTypeGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.PaymentsBindingSource, "GLPaymentTypeGUID", True))
        Me.PaymentTypeGUIDLookUpEdit.Location = New System.Drawing.Point(395, 47)
        Me.PaymentTypeGUIDLookUpEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PaymentTypeGUIDLookUpEdit.Name = "PaymentTypeGUIDLookUpEdit"
        Me.PaymentTypeGUIDLookUpEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaymentTypeGUIDLookUpEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PaymentTypeGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentTypeGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "PaymentTypeGUID", 96, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "PaymentType", 72, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PaymentTypeGUIDLookUpEdit.Properties.DisplayMember = "PaymentType"
        Me.PaymentTypeGUIDLookUpEdit.Properties.NullText = ""
        Me.PaymentTypeGUIDLookUpEdit.Properties.ReadOnly = True
        Me.PaymentTypeGUIDLookUpEdit.Properties.ShowHeader = False
        Me.PaymentTypeGUIDLookUpEdit.Properties.ValueMember = "PaymentTypeGUID"
        Me.PaymentTypeGUIDLookUpEdit.Size = New System.Drawing.Size(340, 22)
        Me.PaymentTypeGUIDLookUpEdit.StyleController = Me.PaymentRecordViewLayout
        Me.PaymentTypeGUIDLookUpEdit.TabIndex = 1
        '
        'AccountCreditAmountTextEdit
        '
        Me.AccountCreditAmountTextEdit.EditValue = "0.00"
        Me.AccountCreditAmountTextEdit.Location = New System.Drawing.Point(604, 406)
        Me.AccountCreditAmountTextEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AccountCreditAmountTextEdit.Name = "AccountCreditAmountTextEdit"
        Me.AccountCreditAmountTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AccountCreditAmountTextEdit.Properties.Appearance.Options.UseFont = True
        Me.AccountCreditAmountTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AccountCreditAmountTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Options.UseFont = True
        Me.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.AccountCreditAmountTextEdit.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Options.UseFont = True
        Me.AccountCreditAmountTextEdit.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.AccountCreditAmountTextEdit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountCreditAmountTextEdit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.AccountCreditAmountTextEdit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountCreditAmountTextEdit.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Optimistic
        Me.AccountCreditAmountTextEdit.Properties.Mask.BeepOnError = True
        Me.AccountCreditAmountTextEdit.Properties.Mask.EditMask = "c"
        Me.AccountCreditAmountTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AccountCreditAmountTextEdit.Properties.Mask.ShowPlaceHolders = False
        Me.AccountCreditAmountTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AccountCreditAmountTextEdit.Properties.ReadOnly = True
        Me.AccountCreditAmountTextEdit.Size = New System.Drawing.Size(131, 24)
        Me.AccountCreditAmountTextEdit.StyleController = Me.PaymentRecordViewLayout
        Me.AccountCreditAmountTextEdit.TabIndex = 6
        '
        'txtRefundsTotal
        '
        Me.txtRefundsTotal.EditValue = "0.00"
        Me.txtRefundsTotal.Location = New System.Drawing.Point(604, 432)
        Me.txtRefundsTotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRefundsTotal.Name = "txtRefundsTotal"
        Me.txtRefundsTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRefundsTotal.Properties.Appearance.Options.UseFont = True
        Me.txtRefundsTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRefundsTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefundsTotal.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRefundsTotal.Properties.AppearanceDisabled.Options.UseFont = True
        Me.txtRefundsTotal.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtRefundsTotal.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefundsTotal.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRefundsTotal.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtRefundsTotal.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtRefundsTotal.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefundsTotal.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRefundsTotal.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtRefundsTotal.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtRefundsTotal.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRefundsTotal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRefundsTotal.Properties.DisplayFormat.FormatString = "c2"
        Me.txtRefundsTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtRefundsTotal.Properties.PopupControl = Me.RefundsPopupContainer
        Me.txtRefundsTotal.Size = New System.Drawing.Size(131, 24)
        Me.txtRefundsTotal.StyleController = Me.PaymentRecordViewLayout
        Me.txtRefundsTotal.TabIndex = 72
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem15.Location = New System.Drawing.Point(387, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(208, 26)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        Me.LayoutControlItem15.TrimClientAreaToControl = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnPrintPreview
        Me.LayoutControlItem2.CustomizationFormText = "btnPrintPreviewitem"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "btnPrintPreviewitem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(157, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.CustomizationFormText = "btnEdititem"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(219, 496)
        Me.LayoutControlItem3.Name = "btnEdititem"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(129, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.CustomizationFormText = "btnDeleteitem"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(560, 496)
        Me.LayoutControlItem5.Name = "btnDeleteitem"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(63, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.lblBalanceMessageLayoutControlItem, Me.LayoutControlItem12, Me.EmptySpaceItem7, Me.LayoutControlItem7, Me.LayoutControlItem21, Me.EmptySpaceItem6, Me.LayoutControlItem18, Me.LayoutControlItem22, Me.LayoutControlItem17, Me.EmptySpaceItem4, Me.LayoutControlItem19})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(750, 667)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnSave
        Me.LayoutControlItem9.CustomizationFormText = "btnSaveitem"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(508, 610)
        Me.LayoutControlItem9.Name = "btnSaveitem"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(109, 33)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnClose
        Me.LayoutControlItem8.CustomizationFormText = "btnCancelitem"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(617, 610)
        Me.LayoutControlItem8.Name = "btnCancelitem"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(109, 33)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(726, 104)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem11, Me.LayoutControlItem1, Me.LayoutControlItem13, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(726, 104)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PaymentIDTextEdit
        Me.LayoutControlItem6.CustomizationFormText = "Payment ID:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "PaymentIDTextEdititem"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(170, 28)
        Me.LayoutControlItem6.Text = "Payment ID:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(109, 16)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.PaymentDateDateEdit
        Me.LayoutControlItem11.CustomizationFormText = "Payment Date"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem11.Name = "PaymentDateDateEdititem"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(180, 60)
        Me.LayoutControlItem11.Text = "Payment Date"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(109, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ChequeNoTextEdit
        Me.LayoutControlItem1.CustomizationFormText = "Cheque No.:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(266, 60)
        Me.LayoutControlItem1.Name = "ThirdPartyPaidTextEdititem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(460, 28)
        Me.LayoutControlItem1.Text = "Cheque No.:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 16)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AllowHtmlStringInCaption = True
        Me.LayoutControlItem13.Control = Me.PaymentTypeGUIDLookUpEdit
        Me.LayoutControlItem13.CustomizationFormText = "Payment <b>Method</b>:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(266, 32)
        Me.LayoutControlItem13.Name = "PaymentTypeGUIDLookUpEdititem"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(460, 28)
        Me.LayoutControlItem13.Text = "Payment <b>Method</b>:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(109, 16)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AllowHtmlStringInCaption = True
        Me.LayoutControlItem10.Control = Me.PaymentAmountTextEdit
        Me.LayoutControlItem10.CustomizationFormText = "Payment <b>Amount</b>:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(266, 0)
        Me.LayoutControlItem10.Name = "PaidAmountTextEdititem"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(460, 32)
        Me.LayoutControlItem10.Text = "Payment <b>Amount</b>:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(109, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(180, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(86, 88)
        Me.EmptySpaceItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(170, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 28)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 88)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(726, 16)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "Payment Details:"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.EmptySpaceItem5, Me.SplitterItem1, Me.LayoutControlItem20})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(726, 365)
        Me.LayoutControlGroup3.Text = "Payment Details:"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem25.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem25.Control = Me.AccountCreditAmountTextEdit
        Me.LayoutControlItem25.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem25.CustomizationFormText = "Credit Available"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(376, 287)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Credit Available:"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(208, 17)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AllowHtmlStringInCaption = True
        Me.LayoutControlItem14.Control = Me.grdPayInvoices
        Me.LayoutControlItem14.CustomizationFormText = "<b>Invoices credited from this Payment</b>"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(726, 281)
        Me.LayoutControlItem14.Text = "<b>Invoices Paid from this Payment</b>"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(208, 16)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem16.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem16.Control = Me.TotalAmountAssignedTextEdit
        Me.LayoutControlItem16.CustomizationFormText = "Total Amount (Invoices + Credit)"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(376, 339)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.OptionsToolTip.ToolTip = "Invoices + Credit"
        Me.LayoutControlItem16.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.LayoutControlItem16.OptionsToolTip.ToolTipTitle = "Amount Assigned"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Total Amount:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(208, 19)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 287)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(376, 78)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 281)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.ResizeMode = DevExpress.XtraLayout.SplitterItemResizeMode.AllSiblings
        Me.SplitterItem1.Size = New System.Drawing.Size(726, 6)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem20.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LayoutControlItem20.Control = Me.txtRefundsTotal
        Me.LayoutControlItem20.Location = New System.Drawing.Point(376, 313)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(1, 25)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(350, 26)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Refunds:"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(208, 17)
        '
        'lblBalanceMessageLayoutControlItem
        '
        Me.lblBalanceMessageLayoutControlItem.Control = Me.lblBalanceMessage
        Me.lblBalanceMessageLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBalanceMessageLayoutControlItem.CustomizationFormText = "LayoutControlItem18"
        Me.lblBalanceMessageLayoutControlItem.Location = New System.Drawing.Point(0, 577)
        Me.lblBalanceMessageLayoutControlItem.MaxSize = New System.Drawing.Size(0, 33)
        Me.lblBalanceMessageLayoutControlItem.MinSize = New System.Drawing.Size(21, 33)
        Me.lblBalanceMessageLayoutControlItem.Name = "lblBalanceMessageLayoutControlItem"
        Me.lblBalanceMessageLayoutControlItem.Size = New System.Drawing.Size(726, 33)
        Me.lblBalanceMessageLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBalanceMessageLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.lblBalanceMessageLayoutControlItem.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.PaymentAcceptedByLookUpEdit
        Me.LayoutControlItem12.CustomizationFormText = "Accepted By:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 469)
        Me.LayoutControlItem12.Name = "PaymentAcceptedByLookUpEdititem"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(185, 28)
        Me.LayoutControlItem12.Text = "Accepted By:"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(74, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(390, 610)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(118, 33)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PaymentNotesMemoEdit
        Me.LayoutControlItem7.CustomizationFormText = "Notes:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 497)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(51, 20)
        Me.LayoutControlItem7.Name = "PaymentNotesMemoEdititem"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(344, 69)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Notes:"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(37, 16)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtHistory
        Me.LayoutControlItem21.Location = New System.Drawing.Point(344, 469)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(382, 108)
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlItem21.Text = "History:"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(208, 16)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 566)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(344, 11)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.ddLocation
        Me.LayoutControlItem18.CustomizationFormText = "Location:"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(185, 469)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(159, 28)
        Me.LayoutControlItem18.Text = "Location:"
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(64, 20)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnPrint
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 610)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnAddInvoice
        Me.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(140, 610)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(130, 33)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        Me.LayoutControlItem17.TrimClientAreaToControl = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(120, 610)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(20, 33)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnRefund
        Me.LayoutControlItem19.Location = New System.Drawing.Point(270, 610)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(120, 33)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'PaymentView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PaymentRecordViewLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PaymentView"
        Me.Size = New System.Drawing.Size(750, 667)
        CType(Me.ChequeNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentRecordViewLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PaymentRecordViewLayout.ResumeLayout(False)
        CType(Me.txtHistory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundsPopupContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RefundsPopupContainer.ResumeLayout(False)
        CType(Me.grdRefunds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRefunds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefGLIDHyperLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAmountAssignedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPayInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPayInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceNoHyperLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryCurrencyEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentNotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentAmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentAcceptedByLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentTypeGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountCreditAmountTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefundsTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBalanceMessageLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
