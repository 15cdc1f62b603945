Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Users
        <PersistentAlias("Concat([UserFirstName], ' ', [UserLastName])")>
        Public ReadOnly Property UserFirstLastName() As String
            Get
                Return Client.JoinNames(UserFirstName, UserLastName, " ")
            End Get
        End Property

        ''' <summary>
        ''' The name of the user's role (Role with RoleID), empty when there is none.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property RoleName() As String
            Get
                Dim r As Role = Session.GetObjectByKey(Of Role)(RoleID)
                If r Is Nothing Then Return ""
                Return r.Role
            End Get
        End Property
    End Class
End Namespace
