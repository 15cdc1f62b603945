' Claims an invoice's items through the Tyro HealthPoint adapter and reads two daily
' reconciliation reports. ProcessClaim reloads the invoice in its own unit of work and finds the
' practitioner's provider number. It then builds one claim item per coded invoice line and sends
' them with the fund's digits. The report methods go through Read, which turns the adapter's XML
' text into the response classes below.
Imports System.Xml.Serialization
Imports Tyro.Integ

''' <summary>
''' HealthPoint (private health fund) claims through the Tyro terminal: ProcessClaim claims an
''' invoice's items and keeps the fund's answer as the invoice's HealthFundClaims record; the two
''' reports read the terminal's claims and payments reconciliation for a day.
''' </summary>
Public Class TyroHealthPoint

    ''' <summary>
    ''' Only the two report methods use this adapter; ProcessClaim is Shared and creates its own.
    ''' </summary>
    Private reports As New HealthPointAdapter(New POSInformation("symeLin", "MelreLio", "5.0", ""))

    ''' <summary>
    ''' Claims every coded item of the invoice for its practitioner. Returns 0 when the fund
    ''' approved the claim, -1 otherwise; ClaimStatus holds the fund's answer or why nothing was
    ''' sent. An estimate is answered but not saved.
    ''' </summary>
    Public Shared Function ProcessClaim(ByVal MID As String, ByVal TID As String, ByVal invoice As vellaLix.Data.GeneralLedger, ByRef ClaimStatus As String, ByVal RebateEstimate As Boolean) As Integer
        If IsNothing(invoice) Then
            ClaimStatus = "There is no invoice to claim."
            Return -1
        End If
        Dim uow = New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)
        ' The invoice is fetched again in this unit of work, so the HealthFundClaims record saved
        ' later refers to an object of the same session.
        Dim inv = uow.GetObjectByKey(Of vellaLix.Data.GeneralLedger)(invoice.GLGUID)
        ' This is the same lookup MedicareBase.GetProvider makes: the active provider record for
        ' the invoice's practitioner and location.
        Dim pd = uow.FindObject(Of vellaLix.Data.ProviderDetails)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
            "User.UserID = ? And Location.LocationID = ? And Active = True", inv.GLPractitionerID, inv.GLLocationID))
        If IsNothing(pd) OrElse String.IsNullOrEmpty(pd.ProviderNumber) Then
            ClaimStatus = "No Provider Number defined for the Practitioner at this Location."
            Return -1
        End If

        Dim items As New List(Of HealthPointClaimItem)
        For Each ii As vellaLix.Data.InvoicesItems In inv.InvoicesItems
            ' Lines without an item code are left out. If every line lacks one, an empty item list
            ' is still sent.
            If String.IsNullOrEmpty(ii.InvoiceItemCode) Then Continue For
            ' The fee is sent in whole cents: a net price of 85.50 becomes 8550, and
            ' Convert.ToInt32 rounds halves to even, so 12.345 gives 1234. The service date is the
            ' appointment's date, or the invoice date when the line has no appointment.
            items.Add(New HealthPointClaimItem With {
                .ServiceCode = ii.InvoiceItemCode,
                .Description = ii.InvoiceItemDescription,
                .PatientId = inv.Client.HealthFundMemberID,
                .ServiceDate = If(IsNothing(ii.Appointment), inv.GLTransactionDateTime, ii.Appointment.AppointmentDate),
                .Fee = Convert.ToInt32(ii.ItemNettPrice * 100)})
        Next
        ' With no health fund on the invoice, an empty fund code is sent.
        Dim fund As String = If(IsNothing(inv.HealthFund), "", inv.HealthFund.HFDigits)

        Dim adapter As New HealthPointAdapter(New POSInformation("symeLin", "MelreLio", "5.0", ""))
        Dim result = adapter.ClaimMidTid(MID, TID, pd.ProviderNumber, fund, items, RebateEstimate)
        ' Amounts come back in cents and are shown in dollars: 8550 displays as 85.50 in the
        ' current culture's currency format.
        ClaimStatus = String.Format("Result: {0}{1}Claim Amount: {2:C}{1}Benefit Amount: {3:C}{1}{4}",
                                    result.Result, vbCrLf, result.TotalClaimAmount / 100D, result.TotalBenefitAmount / 100D, result.Text)
        ' Only a result of exactly "APPROVED" counts as success; any other answer gives -1,
        ' whether for an estimate or a real claim.
        If RebateEstimate Then Return If(result.Result = "APPROVED", 0, -1)

        Dim hfc As New vellaLix.Data.HealthFundClaims(uow)
        hfc.HealthFundClaimsGUID = Guid.NewGuid
        hfc.GeneralLedger = inv
        hfc.ClaimStatus = result.Result
        hfc.ClaimAmount = result.TotalClaimAmount / 100D
        hfc.BenefitAmount = result.TotalBenefitAmount / 100D
        ' The rebate is stored as the same benefit amount.
        hfc.RebateAmount = result.TotalBenefitAmount / 100D
        hfc.ClaimDateTime = Now
        hfc.TransactionID = result.RefTag
        hfc.TransactionDateTime = result.TransactionDateTime
        hfc.HealthFundDigits = fund
        ' The record is committed whether or not the fund approved, so declined claims are kept as
        ' well.
        uow.CommitChanges()
        Return If(result.Result = "APPROVED", 0, -1)
    End Function

    Public Function GetClaimsReconciliationReport(ByVal MID As String, ByVal TID As String, ByVal yyyyMMdd As String) As claimsreconciliationresponse
        Return Read(Of claimsreconciliationresponse)(reports.ClaimsReconciliationReportMidTid(MID, TID, yyyyMMdd))
    End Function

    Public Function GetPaymentsReconciliationReport(ByVal MID As String, ByVal TID As String, ByVal yyyyMMdd As String) As paymentsreconciliationresponse
        Return Read(Of paymentsreconciliationresponse)(reports.PaymentsReconciliationReportMidTid(MID, TID, yyyyMMdd))
    End Function

    ''' <summary>
    ''' A report's error is thrown with its message; its text is read as the response.
    ''' </summary>
    Private Shared Function Read(Of T)(ByVal report As IReport) As T
        ' A reported error stops the read before any text is parsed.
        If Not IsNothing(report.GetError()) Then Throw New Exception(report.GetError().ErrorMessage)
        Using sr As New IO.StringReader(report.GetText())
            ' The XML root must match T's XmlRoot name, for example
            ' "claims-reconciliation-response"; otherwise Deserialize throws.
            Return CType(New XmlSerializer(GetType(T)).Deserialize(sr), T)
        End Using
    End Function
End Class

''claims-reconciliation-response
<XmlType(AnonymousType:=True)>
<XmlRoot("claims-reconciliation-response", Namespace:="", IsNullable:=False)>
Public Class claimsreconciliationresponse
    ''' <summary>
    ''' Each claim child of the root becomes one array entry, with no wrapping element.
    ''' </summary>
    <XmlElement("claim")>
    Public Property claim As claimsreconciliationresponseClaim()
End Class

<XmlType(AnonymousType:=True)>
Public Class claimsreconciliationresponseClaim
    ''' <summary>
    ''' With no XmlElement attributes, each child element must be named exactly as its property,
    ''' such as "terminaldatetime". The dates must be in XML dateTime form.
    ''' </summary>
    Public Property terminaldatetime As Date
    Public Property transactiondatetime As Date
    Public Property settlementdatetime As Date
    Public Property responsedatetime As Date
    Public Property providerid As String
    Public Property privatehealthfundid As String
    Public Property reftag As String
    Public Property status As String
    Public Property totalclaimamount As Decimal
    Public Property privatehealthfundtotalbenefitamount As Decimal
    Public Property privatehealthfundresponsecode As String
    Public Property text As String
End Class

''payments-reconciliation-response
<XmlType(AnonymousType:=True)>
<XmlRoot("payments-reconciliation-response", Namespace:="", IsNullable:=False)>
Public Class paymentsreconciliationresponse
    <XmlElement("payment")>
    Public Property payment As paymentsreconciliationresponsePayment()
End Class

<XmlType(AnonymousType:=True)>
Public Class paymentsreconciliationresponsePayment
    ''' <summary>
    ''' The same naming rule holds here; a payment entry carries no status or response text.
    ''' </summary>
    Public Property transactiondatetime As Date
    Public Property settlementdatetime As Date
    Public Property providerid As String
    Public Property privatehealthfundid As String
    Public Property reftag As String
    Public Property totalclaimamount As Decimal
    Public Property privatehealthfundtotalbenefitamount As Decimal
End Class
