''' <summary>
''' The Financial Exports options page: the accounts that exported deposits go to and the Xero key.
''' </summary>
Public Interface IOptions_FinExports

    Property MYOBDepositAccNo() As String
    Property XeroAPIKey() As String
    Property XeroDepositAccNo() As String

End Interface
