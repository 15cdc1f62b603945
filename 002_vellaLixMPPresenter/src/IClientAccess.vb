Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' A view that shows which users may see a client (ClientView, ClientNew, ClientAccessView).
''' </summary>
Public Interface IClientAccess
    Property ClientGUID() As Guid
    Property PractitionerList() As XPCollection(Of Users)
    ReadOnly Property ActiveUserList() As XPCollection(Of Users)
    ReadOnly Property DisabledUserList() As XPCollection(Of Users)
    Property PermittedUsers() As XPCollection(Of ClientAccess)
    Property NotPermittedUsers() As XPCollection(Of ClientAccess)
    Sub ProcessNotPermitted()
End Interface

''' <summary>
''' The grid of permitted users inside a client access view.
''' </summary>
Public Interface IClientAccessGrid
    Property PermittedUsers() As XPCollection(Of ClientAccess)
    ReadOnly Property UserID() As Object
    Sub LoadData()
    Sub DeleteRow()
    Function ValidatePrimary() As Boolean
    Function ValidateUserPermissions() As Boolean
End Interface

''' <summary>
''' The client access reports (ClientAccessReport, ClientAccessManualUpdateReport).
''' </summary>
Public Interface IClientAccessReport
    Property ClientAccessList() As XPCollection(Of ClientAccess)
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    WriteOnly Property UsersList() As ICollection(Of Users)
End Interface

''' <summary>
''' The access a ClientAccess row gives to one area of a client (its Demographics, History,
''' Consultations and Documents values).
''' </summary>
Public Enum ClientDetailAccess
    None = 0
End Enum
