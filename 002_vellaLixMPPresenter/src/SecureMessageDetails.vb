''' <summary>
''' A secure message waiting in the incoming messages folder.
''' </summary>
Public Class SecureMessageDetails
    Public Property FilePath As String
    Public Property FileName As String
End Class
