''' <summary>
''' Declares what an implementer must provide. There are four subs that each take string messages, a
''' read-only site reference, and a settable EFTPOS adapter. There are also four reconciliation
''' queries, each keyed by a date or a from/to date range plus a MID, and two letter operations that
''' take a file name and a client Guid. It holds no state and requires no call order of its own.
''' </summary>
Public Interface ITyro
    Sub TyroReceipt(ByVal Message As String)
    Sub TyroError(ByVal Message As String)
    Sub TyroTransactionCompleted(ByVal Status As String, ByVal Message As String)
    Sub Version(ByVal Message As String)
    ReadOnly Property SiteReference As String
    Property TAdapter As EFTPOS
    Function GetTyroReconcilliationDetail(ByVal RecoDate As Date, ByVal MID As String) As reconciliationdetail
    Function GetTyroReconcilliationSummary(ByVal RecoDate As Date, ByVal MID As String) As reconciliationsummary
    Function GetTyroHealthPointReconcilliationDetail(ByVal FromDate As Date, ByVal ToDate As Date, ByVal MID As String) As List(Of claimsreconciliationresponseClaim)
    Function GetHealthPointPaymentsReconcilliationDetail(ByVal FromDate As Date, ByVal ToDate As Date, ByVal MID As String) As List(Of paymentsreconciliationresponsePayment)
    Sub LoadLetter(ByVal fileToLoad As String, ByVal ClientGuid As Guid)
    Sub GetLetter(ByVal FileName As String, ByVal clientGUID As Guid, ByVal IsReload As Boolean)
End Interface
