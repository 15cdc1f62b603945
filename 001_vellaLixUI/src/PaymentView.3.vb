' Drives the payment editor panel: it records a payment amount, splits it across a client's
' outstanding invoices, account credit and refunds, and shows whether those parts add up to the
' payment. Edits flow from the amount editors and the invoice grid into SetTotalAssignedAmount,
' which recomputes credit and the balance message, while add, remove and refund actions go through
' the presenter, save, and then reload transactions. EnableControls sets which editors the current
' user and payment type allow. Printing first saves any pending change (btnSave.Enabled acts as
' the dirty flag), then finds a report template and fills it through PaymentHelper.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraReports.UI
Imports vellaLix.MPPresenter
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class PaymentView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IPaymentView

#Region "Printing"

    ''' <summary>
    ''' Sets editor availability from the parent view's edit permission and the payment type.
    ''' Medicare or health fund claim payments keep the date, amount and notes editable for an
    ''' editor, but block adding, removing and refunding invoices. When value is False every editor
    ''' is disabled, but the parent's new invoice and new payment buttons still follow CanEdit.
    ''' </summary>
    WriteOnly Property EnableControls() As Boolean Implements MPPresenter.IPaymentView.EnableControls
        Set(ByVal value As Boolean)
            btnSave.Text = "Save"
            Dim canEdit As Boolean = _parentView.CanEdit()
            _parentView.btnNewInvoice.Enabled = _parentView.CanEdit()
            _parentView.btnNewPayment.Enabled = _parentView.CanEdit()

            Select Case value
                Case True
                    Dim editWithNoRemove As Boolean = canEdit And Not PaymentTypeIsMedicareClaimOrHealthFundClaim()
                    gvPayInvoices.OptionsBehavior.ReadOnly = editWithNoRemove
                    gvPayInvoices.OptionsView.ShowViewCaption = Not gvPayInvoices.OptionsBehavior.ReadOnly
                    PaymentDateDateEdit.Enabled = canEdit
                    PaymentNotesMemoEdit.Enabled = canEdit
                    PaymentAmountTextEdit.Enabled = canEdit
                    PaymentTypeGUIDLookUpEdit.Enabled = canEdit
                    btnClose.Enabled = canEdit
                    btnAddInvoice.Enabled = editWithNoRemove
                    colRemove.OptionsColumn.AllowEdit = editWithNoRemove
                    colRemove.OptionsColumn.ReadOnly = editWithNoRemove
                    btnRefund.Enabled = editWithNoRemove

                    ' Cheque number entry needs a cheque-like payment type and an enabled Save
                    ' button, i.e. a payment with pending changes.
                    If (PaymentTypeGUIDLookUpEdit.Text.Contains("Cheque") OrElse PaymentTypeGUIDLookUpEdit.Text.Contains("Check")) AndAlso btnSave.Enabled Then
                        ChequeNoTextEdit.Enabled = canEdit
                    Else
                        ChequeNoTextEdit.Enabled = False
                    End If

                    ddLocation.Enabled = canEdit

                Case Else
                    gvPayInvoices.OptionsView.ShowViewCaption = True
                    PaymentDateDateEdit.Enabled = False
                    PaymentNotesMemoEdit.Enabled = False
                    PaymentAmountTextEdit.Enabled = False
                    PaymentTypeGUIDLookUpEdit.Enabled = False
                    btnClose.Enabled = False
                    _parentView.btnNewInvoice.Enabled = _parentView.CanEdit()
                    _parentView.btnNewPayment.Enabled = _parentView.CanEdit()
                    btnAddInvoice.Enabled = False
                    btnRefund.Enabled = False
                    colRemove.OptionsColumn.AllowEdit = False
                    colRemove.OptionsColumn.ReadOnly = False
                    ChequeNoTextEdit.Enabled = False
                    ' When invoice numbering is per location, the location is fixed once the
                    ' payment exists, so it stays locked here.
                    ddLocation.Enabled = Not presenter.InvoiceNumberingPerLocation
            End Select
        End Set
    End Property

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click

        PrintPreviewProcess()

    End Sub

    ''' <summary>
    ''' Save, then preview; ProcessPayment reports through its ByRef flag whether to stop.
    ''' </summary>
    Private Sub PrintPreviewProcess()

        Dim shouldReturn As Boolean
        ProcessPayment(shouldReturn)
        If shouldReturn Then Exit Sub

        PaymentPrint.ShowPreview()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        PrintProcess()

    End Sub

    Private Sub PrintProcess()

        Dim shouldReturn As Boolean
        ProcessPayment(shouldReturn)
        If shouldReturn Then Exit Sub

        PaymentPrint.Print()

    End Sub

    ''' <summary>
    ''' Shared preparation for print and preview. It saves pending changes, checks that the template
    ''' folder is set, builds a PaymentHelper for this payment and location, loads a template, and
    ''' fills it. On any failure it shows a message and sets shouldReturn so the caller skips
    ''' printing.
    ''' </summary>
    Private Sub ProcessPayment(ByRef shouldReturn As Boolean)

        shouldReturn = False
        ' btnSave is enabled by any list change in PaymentsBindingSource, so this saves only when
        ' there is something unsaved; a failed save aborts printing.
        If btnSave.Enabled Then
            If Not SavePayment() Then
                shouldReturn = True
                Exit Sub
            End If
        End If
        If My.MyApplication.MPS.InvoiceTemplateLocation = String.Empty Then
            XtraMessageBox.Show("Path to the Payment Template has not been set.  Please check the Options > Invoices section before continuing" _
                , "Template location not set", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            shouldReturn = True
            Exit Sub
        End If

        ' A new helper is built on every print so it reflects the just-saved payment and the
        ' currently selected location.
        PaymentPrint = New PaymentHelper(Payment.GLGUID, LocationID)
        Dim tmpPaymentTemplate As String = My.MyApplication.MPS.PaymentTemplate
        ' An explicit template setting is used only if that file exists; if the setting is empty,
        ' PaymentTemplate.repx in the invoice template folder is used and its path is saved back
        ' to the setting. If neither file exists, no template is loaded before FillPayment.
        If Not String.Compare(tmpPaymentTemplate, "", False) = 0 Then
            If IO.File.Exists(tmpPaymentTemplate) Then PaymentPrint.LoadPaymentTemplate(tmpPaymentTemplate)
        Else
            'Payment Template Setting is "" so check for default template
            If IO.File.Exists(IO.Path.Combine(My.MyApplication.MPS.InvoiceTemplateLocation, "PaymentTemplate.repx")) Then
                My.MyApplication.MPS.PaymentTemplate = IO.Path.Combine(My.MyApplication.MPS.InvoiceTemplateLocation, "PaymentTemplate.repx")
                tmpPaymentTemplate = My.MyApplication.MPS.PaymentTemplate
                PaymentPrint.LoadPaymentTemplate(tmpPaymentTemplate)
            End If
        End If
        ' FillPayment returning -1 is treated as a failed load, typically from incomplete payment
        ' details.
        If PaymentPrint.FillPayment() = -1 Then
            XtraMessageBox.Show("Error loading Payment.  Please check that all details have been filled in before continuing" _
                , "Payment Load Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            shouldReturn = True
            Exit Sub
        End If

    End Sub

#End Region

#Region "Class Properties"

    Public Property ClientOutstandingInvoices() As DataSet Implements MPPresenter.IPaymentView.ClientOutstandingInvoices
        Get
            Return _clientOutstandingInvoices
        End Get
        Set(ByVal value As DataSet)
            _clientOutstandingInvoices = value
        End Set
    End Property

    Public Property LocationID() As Integer Implements MPPresenter.IPaymentView.LocationID
        Get
            Return _locationID
        End Get
        Set(ByVal value As Integer)
            _locationID = value
        End Set
    End Property

    Public Property PaymentID() As Integer Implements MPPresenter.IPaymentView.PaymentID
        Get
            Return _paymentID
        End Get
        Set(ByVal value As Integer)
            _paymentID = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this rebinds the payment's invoice grid to the first table of the DataSet, or clears
    ''' the grid when given Nothing.
    ''' </summary>
    Public Property InvoicesToBePaid() As DataSet Implements MPPresenter.IPaymentView.InvoicesToBePaid
        Get
            Return _invoicesToBePaid
        End Get
        Set(ByVal value As DataSet)
            _invoicesToBePaid = value
            If IsNothing(_invoicesToBePaid) Then
                grdPayInvoices.DataSource = Nothing
            Else
                grdPayInvoices.DataSource = value.Tables(0)
            End If

        End Set
    End Property

#End Region

#Region "Close Payment View"

    ''' <summary>
    ''' Closing prompts to save if the parent reports unsaved data; choosing Cancel keeps the panel
    ''' open. A new payment with a zero amount is discarded instead of being kept, then transactions
    ''' are reloaded and the panel hidden.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click

        Dim returnVal As Boolean

        If _parentView.UnsavedRecordInForm() Then
            SaveChanges(returnVal)
            If returnVal = True Then
                Exit Sub
            End If
        End If

        If PaymentIsNew Then
            If Payment.GLAmount = 0 Then
                ' IF the Payment is zero then why save it
                PaymentsBindingSource.CancelEdit()
                presenter.DeletePaymentAndReset()
            End If
        End If

        ReloadTransactions()

        Me.Visible = False

    End Sub

    ''' <summary>
    ''' retVal is True only when the user chooses Cancel; Yes saves through the presenter, No
    ''' continues without saving.
    ''' </summary>
    Sub SaveChanges(ByRef retVal As Boolean)
        retVal = False

        Select Case XtraMessageBox.Show("Save Changes?", "Changes detected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                UpdatePayment()
            Case Windows.Forms.DialogResult.Cancel
                retVal = True
        End Select

    End Sub

    Sub UpdatePayment()
        presenter.SavePayment()
    End Sub

#End Region

#Region "Payment Type"

    Private Sub PaymentTypeGUIDLookUpEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaymentTypeGUIDLookUpEdit.EditValueChanged

        'needed to test if a new payment is being entered or option to enter cheque number presented 
        'for editing existing payments for which editing not allowed
        If Not PaymentAmountTextEdit.Enabled Then Exit Sub
        SetChequeNumberEnabled()

    End Sub

    ''' <summary>
    ''' Matches case-insensitively on the displayed type name; switching to a non-cheque type also
    ''' clears any cheque number already typed.
    ''' </summary>
    Private Sub SetChequeNumberEnabled()
        If PaymentTypeGUIDLookUpEdit.Text.ToLower.Contains("cheque") OrElse PaymentTypeGUIDLookUpEdit.Text.ToLower.Contains("check") Then
            ChequeNoTextEdit.Enabled = True
        Else
            ChequeNoTextEdit.Enabled = False
            ChequeNoTextEdit.Text = Nothing
        End If
    End Sub

#End Region

#Region " Add Invoice "

    ''' <summary>
    ''' Invoices can only be assigned from unassigned credit, so a zero or negative credit stops
    ''' here.
    ''' </summary>
    Private Sub btnAddInvoice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddInvoice.Click
        If AccountCredit <= 0 Then
            XtraMessageBox.Show("This Payment has no Credit Available to assign to an Invoice.", "Jallevio Allied - No Credit Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        AddInvoice()
    End Sub

    ''' <summary>
    ''' The presenter fills ClientOutstandingInvoices for this client; the selector dialog marks
    ''' rows through a Selected column. Each selected row not already on the payment is added, with
    ''' totals and GST recomputed after each one, and duplicates are reported by invoice number.
    ''' Cancelling the dialog exits without saving; otherwise payment details and the payment are
    ''' saved and transactions reloaded.
    ''' </summary>
    Private Sub AddInvoice()
        presenter.GetClientOutstandingInvoices(ClientGUID)

        If ClientOutstandingInvoices IsNot Nothing Then
            Using selector As PaymentInvoiceSelector = New PaymentInvoiceSelector(Me)
                selector.StartPosition = FormStartPosition.CenterScreen
                selector.Icon = My.Resources.bpa
                If selector.ShowDialog() = DialogResult.OK Then
                    For Each row As DataRow In ClientOutstandingInvoices.Tables(0).Rows
                        'If clause added due to second line of AddInvoice in presenter which alrady add full amount to be paid, 
                        'whereas user can alter final amount paid through the following gridPayInvoices' Setcurrentvalue routine
                        If CBool(row("Selected")) Then
                            If Not presenter.InvoiceAlreadyAdded(row) Then
                                presenter.AddInvoice(row)
                                SetTotalAssignedAmount()
                                SetGSTAmount()
                            Else
                                XtraMessageBox.Show("Invoice No: " & row("InvoiceID").ToString & " is already assigned to this Payment", "Invoice already assigned", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            End If
                        End If
                    Next
                Else
                    Exit Sub
                End If
            End Using
        Else
            XtraMessageBox.Show("This Client has no Outstanding Invoices to be paid.", "Jallevio Allied - No Outstanding Invoices", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'first time calling Add Invoice to Payment. No invoices in Grid but all of Payment amount is Credit
            AccountCreditAmountTextEdit.EditValue = PaymentAmount
        End If

        presenter.SavePaymentDetail(InvoicesToBePaid)
        presenter.SavePayment()
        ReloadTransactions()

    End Sub

    ''' <summary>
    ''' Recomputes each grid row's PaidGSTAmount as the GST share of the amount paid:
    ''' InvoiceGSTAmount times PaidAmount divided by InvoiceAmount. For example GST 10 on a 110
    ''' invoice with 55 paid gives 10 × 55 / 110 = 5. A missing GST or paid amount counts as zero.
    ''' </summary>
    Private Sub SetGSTAmount()

        If gvPayInvoices.RowCount > 0 Then
            ' DataRowCount covers data rows only, so grouping rows in the view are not visited.
            For rwCount As Integer = 0 To gvPayInvoices.DataRowCount - 1
                Dim gstAmount As Decimal, paidAmount As Decimal
                If IsNothing(gvPayInvoices.GetDataRow(rwCount)("InvoiceGSTAmount")) OrElse
                        IsDBNull(gvPayInvoices.GetDataRow(rwCount)("InvoiceGSTAmount")) Then
                    gstAmount = Nothing
                Else
                    gstAmount = gvPayInvoices.GetDataRow(rwCount)("InvoiceGSTAmount")
                End If
                If IsNothing(gvPayInvoices.GetDataRow(rwCount)("PaidAmount")) OrElse
                        IsDBNull(gvPayInvoices.GetDataRow(rwCount)("PaidAmount")) Then
                    paidAmount = Nothing
                Else
                    paidAmount = gvPayInvoices.GetDataRow(rwCount)("PaidAmount")
                End If

                If (Not IsNothing(gvPayInvoices.GetDataRow(rwCount)("InvoiceAmount"))) AndAlso (Not IsDBNull(gvPayInvoices.GetDataRow(rwCount)("InvoiceAmount"))) AndAlso _
                       (Not gvPayInvoices.GetDataRow(rwCount)("InvoiceAmount").Equals(0)) Then
                    gvPayInvoices.GetDataRow(rwCount)("PaidGSTAmount") = gstAmount * (paidAmount / CDec(gvPayInvoices.GetDataRow(rwCount)("InvoiceAmount")))
                Else
                    gvPayInvoices.GetDataRow(rwCount)("PaidGSTAmount") = 0
                End If
            Next
        End If

    End Sub

    Private Sub btnRemoveInvoice_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles btnRemoveInvoice.ButtonClick
        RemoveSelectedRow()
    End Sub

    ''' <summary>
    ''' Builds a confirmation message for the focused invoice row: a note about changes needing to
    ''' be repeated in the external accounting system if it was exported, then either a health fund
    ''' claim warning for Tyro HP payments or a plain prompt. On OK the invoice is removed, the
    ''' payment saved, totals recomputed and transactions reloaded.
    ''' </summary>
    Private Sub RemoveSelectedRow()
        Dim row As DataRow = gvPayInvoices.GetFocusedDataRow

        If row IsNot Nothing Then
            Dim msg As String = ""

            If presenter.CheckIfExportedToXero(row("InvoiceGUID")) Then
                msg = "As this payment has been assigned to an invoice and exported to Xero you will need to duplicate any changes made here in Xero as well." & Environment.NewLine
            End If

            If presenter.CheckIfExportedToMYOB() Then
                msg = "As this payment has been assigned to an invoice and exported to MYOB you will need to duplicate any changes made here in MYOB as well." & Environment.NewLine
            End If

            If presenter.CheckIfPaymentFromTyroHP Then
                msg &= $"Are you sure you want to remove this healthfund payment from the Invoice {row("InvoiceID")}?" & vbNewLine &
                        "Any claims lodged with Tyro HP will pay within 2 days." & vbNewLine &
                        "If you are trying to cancel the payment, do this from the View Claim Details of the Invoice, on the date of submission." & vbNewLine &
                        "Claims can not be cancelled after the day of submission."
            Else
                msg &= $"Remove Invoice {row("InvoiceID")} from the list?"
            End If

            If XtraMessageBox.Show(msg, "Confirm removal",
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then

                presenter.RemoveInvoice(row("InvoiceGUID"))
                presenter.SavePayment()
                SetTotalAssignedAmount()
                ReloadTransactions()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Committing the edited row first makes the PaidAmount column summary include the new value
    ''' before credit and GST are recomputed.
    ''' </summary>
    Private Sub gvPayInvoices_HiddenEditor(ByVal sender As Object, ByVal e As EventArgs) Handles gvPayInvoices.HiddenEditor
        gvPayInvoices.UpdateCurrentRow()
        SetTotalAssignedAmount()
        SetGSTAmount()
    End Sub

    Private Sub gvPayInvoices_KeyDown(sender As Object, e As KeyEventArgs) Handles gvPayInvoices.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Same permission rule as EnableControls: editors only, and never for Medicare or
            ' health fund claim payments.
            If _parentView.CanEdit And Not PaymentTypeIsMedicareClaimOrHealthFundClaim() Then
                RemoveSelectedRow()
            End If
        End If
    End Sub

#End Region

#Region "Credit"

    ''' <summary>
    ''' Typed credit is stored in AccountCredit and the balance message refreshed; an empty editor
    ''' counts as zero credit. Non-numeric input only sets the error text and leaves the stored
    ''' credit unchanged.
    ''' </summary>
    Private Sub AccountCreditAmountTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles AccountCreditAmountTextEdit.EditValueChanged
        If Not IsNumeric(AccountCreditAmountTextEdit.EditValue) Then
            AccountCreditAmountTextEdit.ErrorText = "Must be a number"
        Else
            AccountCreditAmountTextEdit.ErrorText = String.Empty

            If AccountCreditAmountTextEdit.EditValue Is Nothing OrElse AccountCreditAmountTextEdit.Text = String.Empty Then
                AccountCredit = 0
            Else
                AccountCredit = CDec(AccountCreditAmountTextEdit.EditValue)
            End If

            SetTotalAssignedAmount()

        End If
    End Sub

#End Region

#Region "Invoice Amount Calculations"

    ''' <summary>
    ''' An empty amount counts as zero; non-numeric input only sets the error text and keeps the
    ''' previous PaymentAmount.
    ''' </summary>
    Private Sub PaymentAmountTextEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PaymentAmountTextEdit.EditValueChanged
        If Not IsNumeric(PaymentAmountTextEdit.EditValue) Then
            PaymentAmountTextEdit.ErrorText = "Must be a number"
        Else
            PaymentAmountTextEdit.ErrorText = String.Empty

            If PaymentAmountTextEdit.EditValue Is Nothing OrElse PaymentAmountTextEdit.Text = String.Empty Then
                PaymentAmount = 0
            Else
                PaymentAmount = CDec(PaymentAmountTextEdit.EditValue)
            End If

            SetTotalAssignedAmount()

        End If

    End Sub

    ''' <summary>
    ''' Derives account credit and the total assigned from the payment amount, the PaidAmount column
    ''' summary and refunds, then shows an OK or error message. Example: payment 100, invoices 60,
    ''' refunds 10 gives credit 100 − 60 − 10 = 30 and total 100, shown as OK. If invoices total 80
    ''' against a payment of 50, credit becomes 0, total is 80, and the message reports a difference
    ''' of 30.
    ''' </summary>
    Private Sub SetTotalAssignedAmount()

        'only if grid has been hidden due to manual adjustment to invoice amount paid, can Payment and Credit amount now be reconciled
        lblBalanceMessageLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        If Not gvPayInvoices.Columns("PaidAmount").SummaryItem.SummaryValue Is Nothing Then
            AssignedToInvoices = Format(gvPayInvoices.Columns("PaidAmount").SummaryItem.SummaryValue, "c")
            If PaymentAmount > AssignedToInvoices Then
                AccountCredit = PaymentAmount - AssignedToInvoices - RefundAmount
            Else
                AccountCredit = 0
            End If
        Else
            AssignedToInvoices = 0
            AccountCredit = PaymentAmount - RefundAmount
        End If

        Dim totalAmountAssigned As Decimal

        'total amount assigned should be greater or equal to payment amount but 
        'we keep totalAmountAssigned = paymentAmount if payment is still reconciled 
        'so you can't enter an InvoicePaidAmount > than the InvoiceAmountDue 
        totalAmountAssigned = AssignedToInvoices + AccountCredit + RefundAmount

        TotalAmountAssignedTextEdit.EditValue = totalAmountAssigned

        Dim balance As Decimal
        balance = totalAmountAssigned - PaymentAmount - RefundAmount

        ' Differences smaller than a cent either way are treated as balanced, and the difference
        ' is shown as a positive amount.
        If balance > -0.01 And balance < 0.01 Then balance = 0
        If balance < 0 Then balance = -balance

        ' Both conditions must hold for an error, so when the total assigned equals the payment
        ' amount the message is OK regardless of balance.
        If balance <> 0 And PaymentAmount <> totalAmountAssigned Then
            lblBalanceMessage.Text = "Error - Invoices (" & Format(AssignedToInvoices, "c") & ") + Credit (" & Format(AccountCredit, "c") & ")  + Refunds (" & Format(RefundAmount, "c") & ") must equal Payment Amount (" & Format(PaymentAmount, "c") & ")   Current difference = " & Format(balance, "c")
            lblBalanceMessage.BackColor = Color.PaleVioletRed
        Else
            lblBalanceMessage.Text = "OK - Invoices (" & Format(AssignedToInvoices, "c") & ") + Credit (" & Format(AccountCredit, "c") & ") + Refunds (" & Format(RefundAmount, "c") & ")  equals Payment Amount (" & Format(PaymentAmount, "c") & ")"
            lblBalanceMessage.BackColor = Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Set from the amount editor's change handler and through the presenter interface;
    ''' SetTotalAssignedAmount and the refund and add-invoice checks read it.
    ''' </summary>
    Public Property PaymentAmount() As Decimal Implements IPaymentView.PaymentAmount
        Get
            If _paymentAmount = 0 Then
                Return 0
            Else
                Return _paymentAmount
            End If
        End Get
        Set(ByVal Value As Decimal)
            _paymentAmount = Value
        End Set

    End Property


    ''' <summary>
    ''' Setting the refund total also pushes it into txtRefundsTotal, whose display text is drawn
    ''' from this property.
    ''' </summary>
    Public Property RefundAmount() As Decimal Implements IPaymentView.RefundAmount
        Get
            If _refundAmount = 0 Then
                Return 0
            Else
                Return _refundAmount
            End If
        End Get
        Set(ByVal Value As Decimal)
            _refundAmount = Value
            SetInitValue(txtRefundsTotal, Value)
        End Set
    End Property


    Private Sub SetInitValue(ByVal editor As PopupContainerEdit, ByVal value As Object)
        If editor IsNot Nothing Then
            editor.EditValue = value
        End If
    End Sub


    ''' <summary>
    ''' The editor is written before the field; that can raise
    ''' AccountCreditAmountTextEdit_EditValueChanged, which reads the value back and recomputes
    ''' totals.
    ''' </summary>
    Public Property AccountCredit() As Decimal Implements IPaymentView.AccountCredit
        Get
            If _accountCredit = 0 Then
                Return 0
            Else
                Return _accountCredit
            End If
        End Get
        Set(ByVal Value As Decimal)
            AccountCreditAmountTextEdit.EditValue = Value
            _accountCredit = Value

        End Set
    End Property

    Public Property AssignedToInvoices() As Decimal Implements IPaymentView.AssignedToInvoices
        Get
            If _assignedToInvoices = 0 Then
                Return 0
            Else
                Return _assignedToInvoices
            End If
        End Get
        Set(ByVal value As Decimal)
            _assignedToInvoices = value
        End Set
    End Property

#End Region

#Region "Refund"

    ''' <summary>
    ''' A DBNull location stores Nothing, which is 0 for an Integer.
    ''' </summary>
    Private Sub ddLocation_EditValueChanged(sender As Object, e As EventArgs) Handles ddLocation.EditValueChanged
        If IsDBNull(ddLocation.EditValue) Then
            _locationID = Nothing
        Else
            _locationID = CInt(ddLocation.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' A refund needs available credit and either the refund permission or an administrator's
    ''' approval in the authorise dialog, which only appears when the user lacks the permission. The
    ''' refund dialog is offered the current credit and location and shares the presenter's unit of
    ''' work; a presenter result of -1 or less skips saving.
    ''' </summary>
    Private Sub btnRefund_Click(sender As Object, e As EventArgs) Handles btnRefund.Click

        If AccountCredit <= 0 Then
            XtraMessageBox.Show("Cannot process a Refund without any Credit available.", "No Credit Available for Refund", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If PermissionsManager.HasPermission(UserPermissions.CanIssueRefunds) OrElse (New OptionsAdminAuthorise(UserPermissions.CanIssueRefunds)).ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Using rp As RefundProcessing = New RefundProcessing(ClientGUID, TransactionType.refund, AccountCredit, _locationID, presenter.uow)
                If rp.ShowDialog() = DialogResult.OK Then
                    If presenter.CreateNewRefund(rp.payDetails) > -1 Then
                        SavePayment()
                    End If
                End If

            End Using
        End If
    End Sub

    Public Sub SetUserList()
        UsersList = My.MyApplication.ActiveUserList
    End Sub

    ''' <summary>
    ''' Setting the list also binds it to the refunds grid.
    ''' </summary>
    Public Property RefundList() As XPDataView
        Get
            Return _refundList
        End Get
        Set(ByVal value As XPDataView)
            _refundList = value
            grdRefunds.DataSource = _refundList
        End Set
    End Property

    ''' <summary>
    ''' Shows the refund total as currency, highlighted in red with white text whenever any refund
    ''' exists.
    ''' </summary>
    Private Sub txtRefundsTotal_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles txtRefundsTotal.CustomDisplayText
        e.DisplayText = Format(RefundAmount, "c")
        If RefundAmount > 0 Then
            With txtRefundsTotal.Properties.Appearance
                .BackColor = Color.Red
                .ForeColor = Color.White
            End With
        Else
            With txtRefundsTotal.Properties.Appearance
                .BackColor = Nothing
                .ForeColor = Nothing
            End With
        End If
    End Sub

#End Region

#Region "Hyperlinks Open Invoices and Refunds"

    Private Sub InvoiceNoHyperLinkEdit_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles InvoiceNoHyperLinkEdit.OpenLink
        ' Opens the invoice of the focused grid row in the parent view.
        _parentView.LoadTransaction(gvPayInvoices.GetFocusedRowCellValue(colInvoiceGUID))
    End Sub

    Private Sub RefGLIDHyperLinkEdit_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles RefGLIDHyperLinkEdit.OpenLink
        ' Opens the refund transaction of the focused refund row and closes the refunds popup that
        ' hosts the grid.
        _parentView.LoadTransaction(gvRefunds.GetFocusedRowCellValue(Me.colRefGLGUID))
        txtRefundsTotal.ClosePopup()
    End Sub

#End Region

#Region " Printing and Emailing "

    ''' <summary>
    ''' Gives the Print button a drop-down with Print and Preview entries, routed to the same
    ''' routines as the buttons.
    ''' </summary>
    Private Sub PaymentView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Add context menu to Print button
        mnuPrint = New DXPopupMenu
        mnuitmPrint = New DXMenuItem("Print")
        mnuitmPrintPreview = New DXMenuItem("Preview...")
        mnuPrint.Items.Add(mnuitmPrint)
        mnuPrint.Items.Add(mnuitmPrintPreview)
        btnPrint.DropDownControl = mnuPrint
    End Sub

    Private Sub mnuitmPrint_Click(sender As Object, e As EventArgs) Handles mnuitmPrint.Click
        PrintProcess()
    End Sub
    Private Sub mnuitmPrintPreview_Click(sender As Object, e As EventArgs) Handles mnuitmPrintPreview.Click
        PrintPreviewProcess()
    End Sub

    ''' <summary>
    ''' Any change to the bound payment enables Save; ProcessPayment and EnableControls treat that
    ''' as the unsaved-changes flag.
    ''' </summary>
    Private Sub PaymentsBindingSource_ListChanged(sender As Object, e As ListChangedEventArgs) Handles PaymentsBindingSource.ListChanged
        btnSave.Enabled = True
    End Sub

#End Region

End Class
End Namespace
