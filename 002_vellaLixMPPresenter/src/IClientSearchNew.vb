''' <summary>
''' Client search contract with a single call, SearchClient, that the presenter can trigger.
''' </summary>
Public Interface IClientSearchNew
    Sub SearchClient()
End Interface
