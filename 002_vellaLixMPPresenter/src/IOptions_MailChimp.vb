''' <summary>
''' The MailChimp options page: the account's API key and list, and the log of a synchronisation.
''' </summary>
Public Interface IOptions_MailChimp

    Property APIKey() As String
    Property ListID() As String
    Sub LogMC(ByVal message As String)

End Interface
