' Lets a presenter ask the client merge view to close itself.
Namespace vellaLix.UI
Public Interface IClientMerger
    Sub CloseForm()
End Interface
End Namespace
