Imports vellaLix.Data

''' <summary>
''' Attaches the view's document (a chosen or scanned file) to its client: the file is copied into
''' the client's document folder and recorded as a document contact owned by the chosen user.
''' </summary>
Public Class ClientDocumentAddPresenter

    Private _view As IClientDocumentAdd
    Private _userID As Integer

    Public Sub New(ByVal view As IClientDocumentAdd, ByVal userID As Integer)
        _view = view
        _userID = userID
        _view.ClientList = PermissionsManager.ClientList(False, True, False, False, False)
    End Sub

    ''' <summary>
    ''' Returns the stored location. The owner defaults to the user the presenter was made for.
    ''' </summary>
    Public Function SaveDocument() As String
        Dim doc As Document = _view.Document
        Dim owner As Integer = If(doc.OwnerID = 0, _userID, doc.OwnerID)
        Return New ClientDocumentSave().SaveDocumentProcess(doc.ClientGUID, doc.DocumentLocation, IO.Path.GetFileName(doc.DocumentLocation),
                                                           ApplicationEnums.ContactType.Document, doc.DocumentDescription, owner)
    End Function

End Class
