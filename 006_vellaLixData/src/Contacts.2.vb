Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Contacts
        ''' <summary>
        ''' The key of the contact's client (Guid.Empty when none), for grids that look the
        ''' client up by key.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property ClientGUID() As Guid
            Get
                If Client Is Nothing Then Return Guid.Empty
                Return Client.ClientGUID
            End Get
        End Property
    End Class
End Namespace
