' Collects the details of a client refund in a dialog and, for EFTPOS, passes them to the card
' terminal. The constructor takes the invoice DataSet, account credit and client from a
' PaymentView and binds the invoice grid to it. Ticking invoices in the grid recalculates the
' refund amount. On OK, the input is checked and one shared PaymentDetails object is filled. An
' EFTPOS refund then goes to the terminal adapter on the main form; any other method closes the
' dialog with an OK result.
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class RefundInvoiceSelector
    Implements MPPresenter.IRefundProcessing


    ''' <summary>
    ''' Parameterless constructor used by the designer; it leaves the view, unit of work and grid
    ''' data unset.
    ''' </summary>
    Private Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Me.Icon = My.Resources.Resources.bpa
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByRef view As vellaLix.UI.PaymentView, ByVal view_UOW As vellaLix.Data.UOWBPA)


        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Icon = My.Resources.Resources.bpa

        ' The view and unit of work are stored first because the payDetails creation and the
        ' client lookup in btnOK_Click both use _uow.
        _view = view
        _uow = view_UOW
        Me.ClientGUID = view.ClientGUID 'we need to set this
        payDetails = New PaymentDetails(_uow)

        ' Assigning through the property also binds ddPractitioner to the list; see the
        ' PractitionerList setter.
        Me.PractitionerList = My.MyApplication.PractitionerList
        CreditAmount.EditValue = view.AccountCredit


        ' This holds the view's own DataSet, so ticking or editing rows in the grid changes the
        ' same rows that BalanceAvailable reads from _view.InvoicesToBePaid.
        _invoicesEligibleForRefund = _view.InvoicesToBePaid
        RefundDateEdit.DateTime = DateAndTime.Today
        RefundIDTextEdit.EditValue = ""

        grdOutstandingInvoices.DataSource = _invoicesEligibleForRefund
        ' The grid shows only the first table of the DataSet, so the view must supply at least one
        ' table.
        grdOutstandingInvoices.DataMember = _invoicesEligibleForRefund.Tables(0).TableName

    End Sub
    Public ReadOnly Property TyroAvailable As Boolean
        Get
            Return CalteBex.Config.TyroEftposAvailable()
        End Get
    End Property

    ''' <summary>
    ''' Creates a PaymentDetails on first read if none has been set, so btnOK_Click can always fill
    ''' it. The constructor already assigns one, so this mainly covers the designer constructor.
    ''' </summary>
    Public Property payDetails As PaymentDetails
        Get
            If IsNothing(_payDetails) Then
                _payDetails = New PaymentDetails(_uow)
            End If
            Return _payDetails
        End Get
        Set(ByVal value As PaymentDetails)
            _payDetails = value
        End Set
    End Property

    Private _uow As UOWBPA
    ''' <summary>
    ''' Fixed payment-type keys, compared against ddPaymentType1's value, which is bound to
    ''' PaymentTypeGUID.
    ''' </summary>
    Private CREDIT_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222222")
    Private EFTPOS_GUID As Guid = New Guid("11111111-1111-1111-1111-111111111111")
    Private BULKBILL_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222223")
    Private DVA_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222225")
    Private MEDICARE_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222224")
    Private _view As PaymentView
    Private _invoicesEligibleForRefund As DataSet
    Private _clientGUID As Guid

    Private presenter As MPPresenter.RefundProcessingPresenter

    Private _payDetails As PaymentDetails

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The checks run in order and stop at the first failure, so the user sees one message at a
        ' time.
        If CType(DxValidationProvider1.GetInvalidControls(), System.Collections.ICollection).Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please correct all errors before proceeding", "Errors on screen", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' OrElse stops CDec from running on an empty string. A Nothing value also passes this
        ' test, because CStr(Nothing) gives an empty string.
        If CStr(RefundAmount.EditValue) = String.Empty OrElse CDec(RefundAmount.EditValue) = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please enter an Amount", "No amount specified", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddPaymentType1.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Payment Method", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddLocation.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Location", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddPractitioner.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Practitioner", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        With payDetails
            .Amount = CDec(RefundAmount.EditValue)
            .Method = CType(ddPaymentType1.EditValue, Guid)
            .TransactionType = TransactionType.Refund
            .PayMethodName = GetPayMethod(.Method)
            .GLRecord = New GeneralLedger(_uow)
            ' PractitionerID must be set before .MID is worked out, because GetMerchantID looks up
            ' the practitioner by _payDetails.PractitionerID.
            .PractitionerID = CInt(ddPractitioner.EditValue)
            .ProcessedBy = My.MyApplication.CurrentUser.UserID
            ' Loads the Client for the GUID copied from the view in the constructor; the general
            ' ledger record is linked to that client.
            .GLRecord.Client = _uow.GetObjectByKey(Of Client)(ClientGUID)
            .MID = GetMerchantID()
            .TID = My.MyApplication.MPS.TyroTerminalID
        End With

        ' An EFTPOS refund is handed to the terminal, the form stays open and ProcessEftpos's
        ' result is not checked here. Every other method ends the dialog with an OK result.
        If payDetails.Method = EFTPOS_GUID Then
            ProcessEftpos(payDetails)
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps four of the payment GUIDs to PayMethod values. Any other GUID, CREDIT_GUID included,
    ''' matches no case and returns the enum's default zero value.
    ''' </summary>
    Private Function GetPayMethod(ByVal method1 As Guid) As PayMethod
        Dim res As PayMethod
        Select Case method1
            Case BULKBILL_GUID
                res = PayMethod.BulkBilling
            Case MEDICARE_GUID
                res = PayMethod.Medicare
            Case DVA_GUID
                res = PayMethod.DVA
            Case EFTPOS_GUID
                res = PayMethod.EFTPOS
        End Select
        Return res
    End Function


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Ticking Selected on a row copies that row's AmountPaid into its Refund cell; clearing the
    ''' tick sets Refund back to 0.
    ''' </summary>
    Private Sub gvOutstandingInvoices_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvOutstandingInvoices.CellValueChanged

        If e.Column Is colSelected Then

            If CBool(gvOutstandingInvoices.GetFocusedRowCellValue(colSelected)) Then
                gvOutstandingInvoices.SetFocusedRowCellValue(colRefund, CDec(gvOutstandingInvoices.GetFocusedRowCellValue(colAmountPaid)))
            Else
                gvOutstandingInvoices.SetFocusedRowCellValue(colRefund, 0.0)
            End If
        End If

        ' Recalculating the footer raises CustomSummaryCalculate, which updates RefundAmount from
        ' the new total.
        gvOutstandingInvoices.UpdateTotalSummary()


    End Sub

    Private Sub gvOutstandingInvoices_CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs) Handles gvOutstandingInvoices.CustomDrawFooterCell


    End Sub


    Private Sub gvOutstandingInvoices_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvOutstandingInvoices.RowCellStyle


    End Sub

    Private Sub gvOutstandingInvoices_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvOutstandingInvoices.ShowingEditor
    End Sub

    ' Return all available balance that is available for future refunds. For example, if a client makes an overpayment of $100.00 (Credit), the 
    ' available balance for refund is calculated by taking invoice(s) balance into account. If no refunds for invoice(s) are made,
    ' the available balance is $100.00.
    Private Function BalanceAvailable() As Decimal
        ' Worked example: with credit 100 and two selected rows allocated 30 and 20, the loop sums
        ' 50 and the method returns 50. Unselected rows are skipped, whatever their allocation.
        Dim _available As Decimal = 0
        For Each row As DataRow In _view.InvoicesToBePaid.Tables(0).Rows
            If CBool(row("Selected")) = True Then
                _available += CDec(row("Allocated"))
            End If
        Next
        Return _view.AccountCredit - _available
    End Function

    Private _practitionerList As XPCollection(Of Users)

    ''' <summary>
    ''' The setter binds ddPractitioner to the list, so its EditValue is a UserID; btnOK_Click
    ''' converts that to the practitioner ID with CInt.
    ''' </summary>
    Public Property PractitionerList() As XPCollection(Of Users) Implements IRefundProcessing.PractitionerList
        Get
            Return _practitionerList
        End Get
        Set(Value As XPCollection(Of Users))
            With ddPractitioner.Properties
                _practitionerList = Value
                .DataSource = _practitionerList
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
            End With
        End Set
    End Property

    ''' <summary>
    ''' The business merchant ID from MPS is used when the practitioner has
    ''' UseBusinessTyroMerchantID set or has no merchant ID of their own. Otherwise the
    ''' practitioner's own ID is used.
    ''' </summary>
    Private Function GetMerchantID() As String
        Dim merch As Object = PractitionerList.Lookup(_payDetails.PractitionerID).UserTyroMerchantID
        If PractitionerList.Lookup(_payDetails.PractitionerID).UseBusinessTyroMerchantID Then
            Return My.MyApplication.MPS.TyroMerchantID
        ElseIf IsNothing(merch) OrElse String.IsNullOrEmpty(merch.ToString) Then
            Return My.MyApplication.MPS.TyroMerchantID
        Else
            Return merch.ToString
        End If
    End Function

    Private _locationList As XPCollection(Of Locations)
    ''' <summary>
    ''' The setter binds ddLocation, so its EditValue is a LocationID.
    ''' </summary>
    Public Property LocationList() As XPCollection(Of Locations) Implements IRefundProcessing.LocationList
        Get
            Return _locationList
        End Get
        Set(Value As XPCollection(Of Locations))
            With ddLocation.Properties
                _locationList = Value
                .DataSource = _locationList
                .ValueMember = "LocationID"
                .DisplayMember = "Location"
            End With
        End Set
    End Property


    ''' <summary>
    ''' The refund goes through the TAdapter of the open form named "MainForm". If Tyro is not
    ''' available, the user is told and False is returned without contacting the terminal.
    ''' </summary>
    Private Function ProcessEftpos(ByVal _payDetails As PaymentDetails) As Boolean
        If TyroAvailable Then
            Return DirectCast(My.Application.OpenForms("MainForm"), MainForm).TAdapter.Refund(_payDetails)
        Else
            XtraMessageBox.Show("Tyro EFT Adapter not installed on this computer",
                                "Tyro not found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
    End Function

    Private Sub RefundInvoiceSelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The presenter receives this form through the IRefundProcessing interface, whose list
        ' setters are the ones below.
        presenter = New MPPresenter.RefundProcessingPresenter(Me)

        ddPaymentType1.Select()
        ' LocationList must have been assigned through its setter by this point, or Count fails.
        ' When there is only one location or one practitioner, it is preselected so the user need
        ' not choose.
        If LocationList.Count = 1 Then
            ddLocation.EditValue = LocationList(0).LocationID
        End If
        If PractitionerList.Count = 1 Then
            ddPractitioner.EditValue = PractitionerList(0).UserID
        End If
    End Sub

    Private Sub gvOutstandingInvoices_CustomSummaryCalculate(ByVal sender As Object,
                                                             ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles gvOutstandingInvoices.CustomSummaryCalculate
        ' The refund amount is the grid total plus the account credit. For example, refund cells
        ' totalling 50 with credit 20 give 70. This runs every time the summary is recalculated,
        ' so it overwrites any amount typed by hand.
        RefundAmount.EditValue = CDec(e.TotalValue) + CDec(CreditAmount.EditValue)
    End Sub

    ''' <summary>
    ''' The dropdown's value member is PaymentTypeGUID, which is why btnOK_Click can read its
    ''' EditValue as a Guid.
    ''' </summary>
    Public WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes) Implements IRefundProcessing.PaymentTypeList
        Set(ByVal value As XPCollection(Of PaymentTypes))
            With ddPaymentType1.Properties
                .DataSource = value
                .ValueMember = "PaymentTypeGUID"
                .DisplayMember = "PaymentType"
            End With

        End Set
    End Property

    Public Property ClientGUID As Guid Implements IRefundProcessing.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As Guid)
            _clientGUID = value
        End Set
    End Property
End Class
End Namespace
