Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RefundInvoiceSelector
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression1 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleExpression2 As DevExpress.XtraEditors.FormatConditionRuleExpression = New DevExpress.XtraEditors.FormatConditionRuleExpression()
        Me.colRefund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ddPractitioner = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddLocation = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddPaymentType1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RefundNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.RefundDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RefundIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.grdOutstandingInvoices = New DevExpress.XtraGrid.GridControl()
        Me.gvOutstandingInvoices = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colGLGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTransactionDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmountPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SelectCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.chkCreditToAccount = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CreditAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefundAmount = New DevExpress.XtraEditors.HyperLinkEdit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPaymentType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOutstandingInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOutstandingInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCreditToAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefundAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRefund
        '
        Me.colRefund.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRefund.AppearanceCell.Options.UseFont = True
        Me.colRefund.AppearanceCell.Options.UseTextOptions = True
        Me.colRefund.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colRefund.AppearanceHeader.Options.UseFont = True
        Me.colRefund.AppearanceHeader.Options.UseTextOptions = True
        Me.colRefund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRefund.Caption = "Refund"
        Me.colRefund.DisplayFormat.FormatString = "c"
        Me.colRefund.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRefund.FieldName = "Allocated"
        Me.colRefund.MaxWidth = 128
        Me.colRefund.MinWidth = 128
        Me.colRefund.Name = "colRefund"
        Me.colRefund.OptionsColumn.AllowEdit = False
        Me.colRefund.OptionsColumn.AllowMove = False
        Me.colRefund.OptionsColumn.AllowShowHide = False
        Me.colRefund.OptionsColumn.AllowSize = False
        Me.colRefund.OptionsColumn.FixedWidth = True
        Me.colRefund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Allocated", "{0:c}")})
        Me.colRefund.Visible = True
        Me.colRefund.VisibleIndex = 5
        Me.colRefund.Width = 128
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ddPractitioner)
        Me.LayoutControl1.Controls.Add(Me.ddLocation)
        Me.LayoutControl1.Controls.Add(Me.ddPaymentType1)
        Me.LayoutControl1.Controls.Add(Me.RefundAmount)
        Me.LayoutControl1.Controls.Add(Me.RefundNotes)
        Me.LayoutControl1.Controls.Add(Me.RefundDateEdit)
        Me.LayoutControl1.Controls.Add(Me.RefundIDTextEdit)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.grdOutstandingInvoices)
        Me.LayoutControl1.Controls.Add(Me.chkCreditToAccount)
        Me.LayoutControl1.Controls.Add(Me.CreditAmount)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(827, 558)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ddPractitioner
        '
        Me.ddPractitioner.Location = New System.Drawing.Point(137, 108)
        Me.ddPractitioner.Name = "ddPractitioner"
        Me.ddPractitioner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPractitioner.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "UserFirstLastName")})
        Me.ddPractitioner.Properties.DisplayMember = "UserFirstLastName"
        Me.ddPractitioner.Properties.NullText = "Select..."
        Me.ddPractitioner.Properties.ValueMember = "UserID"
        Me.ddPractitioner.Size = New System.Drawing.Size(190, 20)
        Me.ddPractitioner.StyleController = Me.LayoutControl1
        Me.ddPractitioner.TabIndex = 101
        '
        'ddLocation
        '
        Me.ddLocation.Location = New System.Drawing.Point(137, 84)
        Me.ddLocation.Name = "ddLocation"
        Me.ddLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddLocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")})
        Me.ddLocation.Properties.DisplayMember = "Location"
        Me.ddLocation.Properties.NullText = "Select..."
        Me.ddLocation.Properties.ValueMember = "LocationID"
        Me.ddLocation.Size = New System.Drawing.Size(190, 20)
        Me.ddLocation.StyleController = Me.LayoutControl1
        Me.ddLocation.TabIndex = 100
        '
        'ddPaymentType1
        '
        Me.ddPaymentType1.Location = New System.Drawing.Point(137, 60)
        Me.ddPaymentType1.Name = "ddPaymentType1"
        Me.ddPaymentType1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ddPaymentType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPaymentType1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "Payment Method"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Notes", "Notes", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddPaymentType1.Properties.NullText = "Select..."
        Me.ddPaymentType1.Properties.ShowHeader = False
        Me.ddPaymentType1.Size = New System.Drawing.Size(190, 20)
        Me.ddPaymentType1.StyleController = Me.LayoutControl1
        Me.ddPaymentType1.TabIndex = 99
        '
        'RefundNotes
        '
        Me.RefundNotes.Location = New System.Drawing.Point(149, 403)
        Me.RefundNotes.Name = "RefundNotes"
        Me.RefundNotes.Size = New System.Drawing.Size(654, 105)
        Me.RefundNotes.StyleController = Me.LayoutControl1
        Me.RefundNotes.TabIndex = 96
        '
        'RefundDateEdit
        '
        Me.RefundDateEdit.EditValue = Nothing
        Me.RefundDateEdit.Location = New System.Drawing.Point(137, 36)
        Me.RefundDateEdit.Name = "RefundDateEdit"
        Me.RefundDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RefundDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RefundDateEdit.Properties.ReadOnly = True
        Me.RefundDateEdit.Size = New System.Drawing.Size(118, 20)
        Me.RefundDateEdit.StyleController = Me.LayoutControl1
        Me.RefundDateEdit.TabIndex = 94
        '
        'RefundIDTextEdit
        '
        Me.RefundIDTextEdit.Location = New System.Drawing.Point(137, 12)
        Me.RefundIDTextEdit.Name = "RefundIDTextEdit"
        Me.RefundIDTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundIDTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundIDTextEdit.Properties.ReadOnly = True
        Me.RefundIDTextEdit.Size = New System.Drawing.Size(91, 20)
        Me.RefundIDTextEdit.StyleController = Me.LayoutControl1
        Me.RefundIDTextEdit.TabIndex = 93
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(675, 512)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(128, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 92
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(528, 512)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(143, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 91
        Me.btnOK.Text = "&OK"
        '
        'grdOutstandingInvoices
        '
        Me.grdOutstandingInvoices.Location = New System.Drawing.Point(24, 162)
        Me.grdOutstandingInvoices.MainView = Me.gvOutstandingInvoices
        Me.grdOutstandingInvoices.Name = "grdOutstandingInvoices"
        Me.grdOutstandingInvoices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SelectCheckEdit})
        Me.grdOutstandingInvoices.Size = New System.Drawing.Size(779, 189)
        Me.grdOutstandingInvoices.TabIndex = 90
        Me.grdOutstandingInvoices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOutstandingInvoices})
        '
        'gvOutstandingInvoices
        '
        Me.gvOutstandingInvoices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGLGUID, Me.colGLID, Me.colTransactionDate, Me.colInvoiceTotal, Me.colAmountPaid, Me.colRefund, Me.colSelected})
        GridFormatRule1.Column = Me.colRefund
        GridFormatRule1.ColumnApplyTo = Me.colRefund
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleExpression1.Expression = "[Allocated] < [OutstandingBalance]"
        FormatConditionRuleExpression1.PredefinedName = "Green Fill, Green Text"
        GridFormatRule1.Rule = FormatConditionRuleExpression1
        GridFormatRule2.Column = Me.colRefund
        GridFormatRule2.ColumnApplyTo = Me.colRefund
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleExpression2.Expression = "[Allocated] >= [OutstandingBalance]"
        FormatConditionRuleExpression2.PredefinedName = "Red Fill, Red Text"
        GridFormatRule2.Rule = FormatConditionRuleExpression2
        Me.gvOutstandingInvoices.FormatRules.Add(GridFormatRule1)
        Me.gvOutstandingInvoices.FormatRules.Add(GridFormatRule2)
        Me.gvOutstandingInvoices.GridControl = Me.grdOutstandingInvoices
        Me.gvOutstandingInvoices.Name = "gvOutstandingInvoices"
        Me.gvOutstandingInvoices.OptionsCustomization.AllowFilter = False
        Me.gvOutstandingInvoices.OptionsView.EnableAppearanceEvenRow = True
        Me.gvOutstandingInvoices.OptionsView.EnableAppearanceOddRow = True
        Me.gvOutstandingInvoices.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvOutstandingInvoices.OptionsView.ShowFooter = True
        Me.gvOutstandingInvoices.OptionsView.ShowGroupPanel = False
        '
        'colGLGUID
        '
        Me.colGLGUID.Caption = "GLGUID"
        Me.colGLGUID.FieldName = "InvoiceGUID"
        Me.colGLGUID.Name = "colGLGUID"
        '
        'colGLID
        '
        Me.colGLID.AppearanceCell.Options.UseTextOptions = True
        Me.colGLID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGLID.AppearanceHeader.Options.UseTextOptions = True
        Me.colGLID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGLID.Caption = "Inv. No."
        Me.colGLID.FieldName = "InvoiceID"
        Me.colGLID.Name = "colGLID"
        Me.colGLID.OptionsColumn.AllowEdit = False
        Me.colGLID.OptionsColumn.AllowMove = False
        Me.colGLID.OptionsColumn.AllowShowHide = False
        Me.colGLID.Visible = True
        Me.colGLID.VisibleIndex = 0
        Me.colGLID.Width = 104
        '
        'colTransactionDate
        '
        Me.colTransactionDate.AppearanceCell.Options.UseTextOptions = True
        Me.colTransactionDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTransactionDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colTransactionDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTransactionDate.Caption = "Date"
        Me.colTransactionDate.FieldName = "InvoiceDate"
        Me.colTransactionDate.Name = "colTransactionDate"
        Me.colTransactionDate.OptionsColumn.AllowEdit = False
        Me.colTransactionDate.OptionsColumn.AllowMove = False
        Me.colTransactionDate.OptionsColumn.AllowShowHide = False
        Me.colTransactionDate.Visible = True
        Me.colTransactionDate.VisibleIndex = 1
        Me.colTransactionDate.Width = 103
        '
        'colInvoiceTotal
        '
        Me.colInvoiceTotal.AppearanceCell.Options.UseTextOptions = True
        Me.colInvoiceTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.colInvoiceTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInvoiceTotal.Caption = "Invoice Total"
        Me.colInvoiceTotal.DisplayFormat.FormatString = "c"
        Me.colInvoiceTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInvoiceTotal.FieldName = "InvoiceAmount"
        Me.colInvoiceTotal.Name = "colInvoiceTotal"
        Me.colInvoiceTotal.OptionsColumn.AllowMove = False
        Me.colInvoiceTotal.OptionsColumn.AllowShowHide = False
        Me.colInvoiceTotal.Visible = True
        Me.colInvoiceTotal.VisibleIndex = 2
        Me.colInvoiceTotal.Width = 110
        '
        'colAmountPaid
        '
        Me.colAmountPaid.AppearanceCell.Options.UseTextOptions = True
        Me.colAmountPaid.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAmountPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAmountPaid.Caption = "Amount Paid"
        Me.colAmountPaid.DisplayFormat.FormatString = "c"
        Me.colAmountPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountPaid.FieldName = "AmountPaid"
        Me.colAmountPaid.Name = "colAmountPaid"
        Me.colAmountPaid.OptionsColumn.AllowEdit = False
        Me.colAmountPaid.OptionsColumn.AllowMove = False
        Me.colAmountPaid.OptionsColumn.AllowShowHide = False
        Me.colAmountPaid.Visible = True
        Me.colAmountPaid.VisibleIndex = 3
        Me.colAmountPaid.Width = 169
        '
        'colSelected
        '
        Me.colSelected.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colSelected.AppearanceHeader.Options.UseFont = True
        Me.colSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.colSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSelected.Caption = "Select"
        Me.colSelected.ColumnEdit = Me.SelectCheckEdit
        Me.colSelected.FieldName = "Selected"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.OptionsColumn.AllowMove = False
        Me.colSelected.OptionsColumn.AllowShowHide = False
        Me.colSelected.Visible = True
        Me.colSelected.VisibleIndex = 4
        Me.colSelected.Width = 131
        '
        'SelectCheckEdit
        '
        Me.SelectCheckEdit.AutoHeight = False
        Me.SelectCheckEdit.Name = "SelectCheckEdit"
        '
        'chkCreditToAccount
        '
        Me.chkCreditToAccount.Location = New System.Drawing.Point(456, 60)
        Me.chkCreditToAccount.Name = "chkCreditToAccount"
        Me.chkCreditToAccount.Properties.Caption = ""
        Me.chkCreditToAccount.Size = New System.Drawing.Size(19, 19)
        Me.chkCreditToAccount.StyleController = Me.LayoutControl1
        Me.chkCreditToAccount.TabIndex = 102
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem12, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(827, 558)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Select Invoices to Refund/Credit and click OK..."
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(807, 418)
        Me.LayoutControlGroup2.Text = "Select Invoices to Refund/Credit and click OK..."
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdOutstandingInvoices
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(783, 193)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(504, 350)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(651, 350)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 350)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(504, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.RefundNotes
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 241)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 109)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(91, 109)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(783, 109)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Notes"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 193)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(573, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RefundIDTextEdit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem4.Text = "Refund ID"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(220, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(587, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ddLocation
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem6.Text = "Location"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ddPractitioner
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem11.Text = "Practitioner"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddPaymentType1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem10.Text = "Refund Method"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RefundDateEdit
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(247, 24)
        Me.LayoutControlItem5.Text = "Date"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(247, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(560, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(467, 48)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(340, 72)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.chkCreditToAccount
        Me.LayoutControlItem12.Location = New System.Drawing.Point(319, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem12.Text = "Credit Refund to Account"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(319, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(148, 48)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CreditAmount
        Me.LayoutControlItem9.Location = New System.Drawing.Point(573, 193)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem9.Text = "Credit Amount"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(122, 13)
        '
        'CreditAmount
        '
        Me.CreditAmount.Location = New System.Drawing.Point(722, 355)
        Me.CreditAmount.Name = "CreditAmount"
        Me.CreditAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.CreditAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CreditAmount.Properties.Mask.EditMask = "c"
        Me.CreditAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CreditAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CreditAmount.Properties.ReadOnly = True
        Me.CreditAmount.Size = New System.Drawing.Size(81, 20)
        Me.CreditAmount.StyleController = Me.LayoutControl1
        Me.CreditAmount.TabIndex = 98
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RefundAmount
        Me.LayoutControlItem8.Location = New System.Drawing.Point(573, 217)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Total Refund"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'RefundAmount
        '
        Me.RefundAmount.Location = New System.Drawing.Point(722, 379)
        Me.RefundAmount.Name = "RefundAmount"
        Me.RefundAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.RefundAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefundAmount.Properties.Mask.EditMask = "c"
        Me.RefundAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RefundAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.RefundAmount.Properties.ReadOnly = True
        Me.RefundAmount.Size = New System.Drawing.Size(81, 20)
        Me.RefundAmount.StyleController = Me.LayoutControl1
        Me.RefundAmount.TabIndex = 97
        '
        'RefundInvoiceSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(827, 558)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.Name = "RefundInvoiceSelector"
        Me.Text = "Refund - Invoice Selector"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddPractitioner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPaymentType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOutstandingInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOutstandingInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCreditToAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefundAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdOutstandingInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOutstandingInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SelectCheckEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colInvoiceTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRefund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RefundIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefundDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RefundNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddPaymentType1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddLocation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddPractitioner As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkCreditToAccount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RefundAmount As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents CreditAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
End Class

End Namespace
