Namespace vellaLix.UI
''' <summary>
''' A name and postal address to print on a label (from a client's address or a referrer).
''' </summary>
Public Class AddressDetail
    Public Property Title As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property AddressLine1 As String
    Public Property AddressLine2 As String
    Public Property SubUrb As String
    Public Property State As String
    Public Property PostCode As String
End Class
End Namespace
