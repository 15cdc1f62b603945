''' <summary>
''' The VelviTia provider lookup's answer (JSON): the list of providers found. SecureIDSearchForm
''' binds <see cref="list"/> to its card view by these property names.
''' </summary>
Public Class MOSearchResult

    Public Property list As New List(Of MOProvider)

    Public Class MOProvider
        Public Property FullName As String
        Public Property Address1 As String
        Public Property StaffID1 As String
        Public Property StaffID2 As String
        Public Property givenName As String
        Public Property familyName As String
    End Class

End Class
