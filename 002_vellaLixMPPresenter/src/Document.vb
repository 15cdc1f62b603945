''' <summary>
''' A document to be attached to a client: the file it comes from, its description and the user
''' who owns it.
''' </summary>
Public Class Document

    Public Property ClientGUID As Guid
    Public Property ClientName As String = ""
    Public Property DocumentDescription As String = ""
    Public Property DocumentLocation As String = ""
    Public Property OwnerID As Integer

End Class
