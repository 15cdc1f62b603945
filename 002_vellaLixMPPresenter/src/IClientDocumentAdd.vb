' Document-adding view: a write-only visible-client list and the Document it holds.
Imports vellaLix.Data

Public Interface IClientDocumentAdd
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    Property Document() As Document
End Interface
