Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The dialog that edits one role's client permissions.
''' </summary>
Public Interface IClientPermissionManagement

    Property RoleID() As Integer
    WriteOnly Property Roles() As XPCollection(Of Role)
    Property RolePermissions() As XPCollection(Of RolePermissions)

End Interface
