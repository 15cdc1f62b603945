' Plain data holder for a vendor: its id, name, function names and minor ID stems.
Namespace ClaimingComAu
Public Class Vendor
    Public Property id As Integer
    Public Property name As String
    Public Property functions As List(Of String)
    Public Property minorIDStems As List(Of Object)
End Class
End Namespace
