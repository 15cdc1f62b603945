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
        dv.AddProperty("GLGUID", GetType(Guid))
        dv.AddProperty("GLID", GetType(Integer))
        dv.AddProperty("ClientGUID", GetType(Guid))
        dv.AddProperty("GLPractitionerID", GetType(Integer))
        dv.AddProperty("GLLocationID", GetType(Integer))
        dv.AddProperty("HealthFundName", GetType(String))
        dv.AddProperty("HealthFundID", GetType(String))
        dv.AddProperty("TransactionID", GetType(String))
        dv.AddProperty("TransactionDateTime", GetType(DateTime))
        dv.AddProperty("SettlementDateTime", GetType(DateTime))
        dv.AddProperty("TotalClaimAmount", GetType(Decimal))
        dv.AddProperty("TotalRebateAmount", GetType(Decimal))
        dv.AddProperty("TotalGapAmount", GetType(Decimal))
        dv.AddProperty("Balance", GetType(Decimal))
        dv.AddProperty("ClaimStatus", GetType(String))
        dv.AddProperty("InvoiceStatus", GetType(Integer))
        dv.AddProperty("Reconciled", GetType(Boolean))
        dv.AddProperty("CreatePayment", GetType(Boolean))
        dv.AddProperty("CSCSettlement", GetType(Boolean))

        Dim merchant As String = If(merchantID Is Nothing OrElse IsDBNull(merchantID), "", CStr(merchantID))
        Dim practitioners As New Collections.Generic.HashSet(Of Integer)
        If merchant <> "" Then
            For Each u As Users In New XPCollection(Of Users)(uow, New BinaryOperator("UserTyroMerchantID", merchant))
                practitioners.Add(u.UserID)
            Next
        End If
        uow.DropIdentityMap()
        Dim rows As New Collections.Generic.List(Of SelectStatementResultRow)
        For Each c As HealthFundClaims In New XPCollection(Of HealthFundClaims)(uow, CriteriaOperator.Parse("ClaimDateTime >= ? And ClaimDateTime < ?", startDate.Date, endDate.Date.AddDays(1)), New SortProperty("ClaimDateTime", SortingDirection.Ascending))
            Dim gl As GeneralLedger = c.GeneralLedger
            If gl Is Nothing Then Continue For
            If merchant <> "" AndAlso Not practitioners.Contains(gl.GLPractitionerID) Then Continue For
            Dim balance As Decimal = gl.InvoiceBalanceOwing
            If unpaidOnly AndAlso balance <= 0 Then Continue For
            Dim fund As HealthFund = uow.FindObject(Of HealthFund)(New BinaryOperator("HFDigits", c.HealthFundDigits))
            rows.Add(New SelectStatementResultRow(New Object() {gl.GLGUID, gl.GLID, If(gl.Client Is Nothing, Guid.Empty, gl.Client.ClientGUID), gl.GLPractitionerID, gl.GLLocationID,
                If(fund Is Nothing, "", fund.HealthFund_), c.HealthFundDigits, c.TransactionID, c.TransactionDateTime, c.SettlementDateTime,
                c.ClaimAmount, c.RebateAmount + c.LoyaltyAmount, c.ClaimAmount - c.RebateAmount - c.LoyaltyAmount, balance, c.ClaimStatus, gl.InvoiceStatus,
                gl.Reconciled, False, String.Equals(c.ReconciliationClaimStatus, "CSC", StringComparison.OrdinalIgnoreCase)}))
        Next
        dv.LoadData(New SelectedData(New SelectStatementResult(rows)))
        Return dv
    End Function

End Class
