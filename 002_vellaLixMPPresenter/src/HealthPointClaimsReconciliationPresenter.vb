' Builds an in-memory XPDataView of health fund claims for HealthPoint reconciliation. ClaimsView,
' which the payments reconciliation presenter also uses, reads the claims in a date range and
' keeps those linked to an invoice. It can also keep only the claims of practitioners holding a
' merchant ID, or only those still owing. It fills one row per claim with amounts worked out here.
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for reconciling the health fund claims made through Tyro HealthPoint: the claims
''' recorded on invoices in a period, with what each invoice still owes.
''' </summary>
Public Class HealthPointClaimsReconciliationPresenter

    Private _view As IHealthPointClaimsReconciliation
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IHealthPointClaimsReconciliation)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' The claims made from startDate to endDate (whole days) on invoices of the practitioners that
    ''' use the merchant ID (all practitioners when no merchant ID is given); with unpaidOnly, only
    ''' claims on invoices that still owe something.
    ''' </summary>
    Public Function GetHFClaimsReport(ByVal startDate As Date, ByVal endDate As Date, ByVal merchantID As Object, ByVal unpaidOnly As Boolean) As XPDataView
        Return ClaimsView(_uow, startDate, endDate, merchantID, unpaidOnly)
    End Function

    Friend Shared Function ClaimsView(ByVal uow As UOWBPA, ByVal startDate As Date, ByVal endDate As Date, ByVal merchantID As Object, ByVal unpaidOnly As Boolean) As XPDataView
        Dim dv As New XPDataView()
        dv.Properties.Add("GLGUID", GetType(Guid))
        dv.Properties.Add("GLID", GetType(Integer))
        dv.Properties.Add("ClientGUID", GetType(Guid))
        dv.Properties.Add("GLPractitionerID", GetType(Integer))
        dv.Properties.Add("GLLocationID", GetType(Integer))
        dv.Properties.Add("HealthFundName", GetType(String))
        dv.Properties.Add("HealthFundID", GetType(String))
        dv.Properties.Add("TransactionID", GetType(String))
        dv.Properties.Add("TransactionDateTime", GetType(DateTime))
        dv.Properties.Add("SettlementDateTime", GetType(DateTime))
        dv.Properties.Add("TotalClaimAmount", GetType(Decimal))
        dv.Properties.Add("TotalRebateAmount", GetType(Decimal))
        dv.Properties.Add("TotalGapAmount", GetType(Decimal))
        dv.Properties.Add("Balance", GetType(Decimal))
        dv.Properties.Add("ClaimStatus", GetType(String))
        dv.Properties.Add("InvoiceStatus", GetType(Integer))
        dv.Properties.Add("Reconciled", GetType(Boolean))
        dv.Properties.Add("CreatePayment", GetType(Boolean))
        dv.Properties.Add("CSCSettlement", GetType(Boolean))

        ' A Nothing or DBNull merchant ID becomes an empty string, which turns the practitioner
        ' filter off.
        Dim merchant As String = If(merchantID Is Nothing OrElse IsDBNull(merchantID), "", CStr(merchantID))
        ' These are the user IDs carrying the merchant ID, matched below against each invoice's
        ' GLPractitionerID.
        Dim practitioners As New Collections.Generic.HashSet(Of Integer)
        If merchant <> "" Then
            For Each u As Users In New XPCollection(Of Users)(uow, New BinaryOperator("UserTyroMerchantID", merchant))
                practitioners.Add(u.UserID)
            Next
        End If
        ' Clearing the identity map makes claims and invoices load fresh, so balances and statuses
        ' come from the database rather than from objects cached by an earlier run.
        uow.DropIdentityMap()
        Dim rows As New Collections.Generic.List(Of SelectStatementResultRow)
        ' The upper bound is the start of the day after endDate and is exclusive, so a range of 1
        ' to 31 March includes claims made at any time on 31 March.
        For Each c As HealthFundClaims In New XPCollection(Of HealthFundClaims)(uow, CriteriaOperator.Parse("ClaimDateTime >= ? And ClaimDateTime < ?", startDate.Date, endDate.Date.AddDays(1)), New SortProperty("ClaimDateTime", SortingDirection.Ascending))
            Dim gl As GeneralLedger = c.GeneralLedger
            ' Claims with no linked invoice are skipped.
            If gl Is Nothing Then Continue For
            If merchant <> "" AndAlso Not practitioners.Contains(gl.GLPractitionerID) Then Continue For
            Dim balance As Decimal = gl.InvoiceBalanceOwing
            ' With unpaidOnly, a zero or negative balance drops the claim.
            If unpaidOnly AndAlso balance <= 0 Then Continue For
            ' The fund name comes from the HealthFund whose HFDigits match the claim; if none
            ' matches, the name is left empty.
            Dim fund As HealthFund = uow.FindObject(Of HealthFund)(New BinaryOperator("HFDigits", c.HealthFundDigits))
            ' Values follow the order in which the properties were added above. The rebate
            ' includes the loyalty amount and the gap is the claim minus both: a claim of 100 with
            ' rebate 60 and loyalty 5 gives a rebate of 65 and a gap of 35. CreatePayment starts
            ' False, and CSCSettlement is set when ReconciliationClaimStatus is CSC in any letter
            ' case.
            rows.Add(New SelectStatementResultRow(New Object() {gl.GLGUID, gl.GLID, If(gl.Client Is Nothing, Guid.Empty, gl.Client.ClientGUID), gl.GLPractitionerID, gl.GLLocationID,
                If(fund Is Nothing, "", fund.HealthFund_), c.HealthFundDigits, c.TransactionID, c.TransactionDateTime, c.SettlementDateTime,
                c.ClaimAmount, c.RebateAmount + c.LoyaltyAmount, c.ClaimAmount - c.RebateAmount - c.LoyaltyAmount, balance, c.ClaimStatus, gl.InvoiceStatus,
                gl.Reconciled, False, String.Equals(c.ReconciliationClaimStatus, "CSC", StringComparison.OrdinalIgnoreCase)}))
        Next
        dv.LoadData(New SelectedData(New SelectStatementResult(rows)))
        Return dv
    End Function

End Class
