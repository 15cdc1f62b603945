Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the Medicare claims report: the claims made on invoice items in the chosen
''' period, checking a claim's status with the claims service, voiding a claim.
''' </summary>
Public Class MedicareClaimReportPresenter

    ' The status of a claim voided here (the report checks no further status for it), and of one
    ' whose invoice was prepared to be claimed again.
    Friend Const StatusManuallyDeclined As String = "MANUALLY DECLINED"
    Friend Const StatusResubmit As String = "RESUBMIT"

    Private _view As IMedicareClaimReport
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IMedicareClaimReport)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' The period of the view's choice: 100 today, 101 yesterday, 1, 3, 6 or 12 the last months,
    ''' 102 the view's From and To dates, 0 everything.
    ''' </summary>
    Private Function Period() As CriteriaOperator
        Dim fromDate, toDate As Date
        Select Case _view.FilterValue
            Case 0 : Return Nothing
            Case 100 : fromDate = Date.Today : toDate = Date.Today.AddDays(1)
            Case 101 : fromDate = Date.Today.AddDays(-1) : toDate = Date.Today
            Case 102 : fromDate = _view.FromDate.Date : toDate = _view.ToDate.Date.AddDays(1)
            Case Else : fromDate = Date.Today.AddMonths(-_view.FilterValue) : toDate = Date.Today.AddDays(1)
        End Select
        Return CriteriaOperator.Parse("InvoiceItem.GeneralLedger.GLTransactionDateTime >= ? And InvoiceItem.GeneralLedger.GLTransactionDateTime < ?", fromDate, toDate)
    End Function

    Public Sub GetReportData()
        Dim v As New XPView(_uow, GetType(MedicareClaimHistory))
        For Each p As String In {"MedicareClaimHistoryGUID", "ClaimID", "ClaimTransactionID", "ClaimStatus", "ClaimNotes", "AuthGroupID", "LastStatusCheck",
                                 "assessmentNoteAssessor", "assessmentNoteCode", "assessmentNoteNote", "benefitAssessor", "benefitBenefitPaid", "paymentRun"}
            v.Properties.Add(p, p)
        Next
        v.Properties.Add("Client", "Client.ClientGUID")
        v.Properties.Add("ClientObject", "Client.ClientGUID")
        v.Properties.Add("InvoiceItem", "InvoiceItem.InvoiceItemGUID")
        v.Properties.Add("ItemCode", "InvoiceItem.InvoiceItemCode")
        v.Properties.Add("ChargeAmount", "InvoiceItem.InvoiceItemSellPrice")
        v.Properties.Add("Appointment", "InvoiceItem.Appointment.AppointmentGUID")
        v.Properties.Add("Invoice", "InvoiceItem.GeneralLedger.GLID")
        v.Properties.Add("InvoiceObject", "InvoiceItem.GeneralLedger.GLGUID")
        v.Properties.Add("RecordDateTime", "InvoiceItem.GeneralLedger.GLTransactionDateTime")
        v.Properties.Add("Practitioner", "InvoiceItem.GeneralLedger.GLPractitionerID")
        v.Criteria = Period()
        _view.ReportData = v
    End Sub

    ''' <summary>
    ''' Asks the claims service for the claim's status (it records what it learns on the claim's
    ''' history row); "FORBIDDEN" when the licence does not match the authorisation group.
    ''' </summary>
    Public Function CheckStatus(ByVal claimID As Object, ByVal medicareClaimHistoryGUID As Object, ByVal authGroupID As Object) As String
        Return PelvaRio.Main.CheckStatus(claimID, medicareClaimHistoryGUID, authGroupID)
    End Function

    ''' <summary>
    ''' Voids the claim here: it is marked manually declined, with who did it and when in its notes.
    ''' </summary>
    Public Sub VoidClaim(ByVal medicareClaimHistoryGUID As Guid, ByVal userName As String)
        Dim c As MedicareClaimHistory = _uow.GetObjectByKey(Of MedicareClaimHistory)(medicareClaimHistoryGUID)
        If c Is Nothing Then Exit Sub
        c.ClaimStatus = StatusManuallyDeclined
        c.ClaimNotes = String.Format("{0}{1}Voided by {2} on {3:g}", c.ClaimNotes, If(String.IsNullOrEmpty(c.ClaimNotes), "", vbNewLine), userName, Now)
        _uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' True when a claim on the invoice has already been prepared to be claimed again.
    ''' </summary>
    Public Function AlreadyPreparedForResubmission(ByVal invoiceGUID As Guid) As Boolean
        Return New XPCollection(Of MedicareClaimHistory)(_uow, CriteriaOperator.Parse("InvoiceItem.GeneralLedger.GLGUID = ? And ClaimStatus = ?", invoiceGUID, StatusResubmit)).Count > 0
    End Function

End Class
