''' <summary>
''' Callbacks a till screen implements for the payment integration.
''' </summary>
Public Interface ITyro
    Sub TyroReceipt(ByVal Message As String)
    Sub TyroError(ByVal Message As String)
    Sub TyroTransactionCompleted(ByVal Status As String, ByVal Message As String)
    Sub VersionNumber(ByVal Message As String)
    ReadOnly Property SiteReference As String
End Interface
