Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Users
        <PersistentAlias("Concat([UserFirstName], ' ', [UserLastName])")>
        Public ReadOnly Property UserFirstLastName() As String
            Get
                Return Client.JoinNames(UserFirstName, UserLastName, " ")
            End Get
        End Property
    End Class
End Namespace
