' Maps the RolePermissions table. Each row links one Role to one Permissions object and records,
' through Permitted, whether that permission is granted. The Role reference is the many side of
' the association whose collection lives on Role, while the Permissions reference carries no
' association. Each new row gets its own Guid key in AfterConstruction. The nested FieldsClass
' returns the target types' FieldsClass for both references, so criteria can walk into them.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("RolePermissions")>
    Partial Public Class RolePermissions
        Inherits MPBaseObject
        Private fRolePermissionsGUID As Guid
        <Key(False)>
        Public Property RolePermissionsGUID() As Guid
            Get
                Return fRolePermissionsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("RolePermissionsGUID", fRolePermissionsGUID, value)
            End Set
        End Property
        Private fRole As Role
        ''' <summary>
        ''' The reference is stored in a column named RoleID, which holds the referenced Role's
        ''' integer key.
        ''' </summary>
        <Association("Role-RolePermissions"), Persistent("RoleID")>
        Public Property Role() As Role
            Get
                Return fRole
            End Get
            Set(ByVal value As Role)
                SetPropertyValue("Role", fRole, value)
            End Set
        End Property
        Private fPermissions As Permissions
        ''' <summary>
        ''' Stored in the column PermissionID. Because there is no Association attribute, XPO keeps
        ''' no collection on the Permissions side in step when this reference changes.
        ''' </summary>
        <Persistent("PermissionID")>
        Public Property Permissions() As Permissions
            Get
                Return fPermissions
            End Get
            Set(ByVal value As Permissions)
                SetPropertyValue("Permissions", fPermissions, value)
            End Set
        End Property
        ''' <summary>
        ''' A Boolean defaults to False, so a newly constructed row grants nothing until Permitted
        ''' is set.
        ''' </summary>
        Private fPermitted As Boolean
        Public Property Permitted() As Boolean
            Get
                Return fPermitted
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Permitted", fPermitted, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            RolePermissionsGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const RolePermissionsGUIDFieldName As String = "RolePermissionsGUID"
            Public Const RoleFieldName As String = "Role"
            Public Const PermissionsFieldName As String = "Permissions"
            Public Const PermittedFieldName As String = "Permitted"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property RolePermissionsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RolePermissionsGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Role's FieldsClass with this member's nested name as its prefix. For
            ''' example, RolePermissions.Fields.Role.RoleID yields the path Role.RoleID, which a
            ''' criterion can use to filter by the linked role's key.
            ''' </summary>
            Public ReadOnly Property Role() As Global.vellaLix.Data.Role.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Role.FieldsClass(GetNestedName(RoleFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Follows the same pattern for Permissions: an operand taken from the returned
            ''' FieldsClass gets a path prefixed with Permissions.
            ''' </summary>
            Public ReadOnly Property Permissions() As Global.vellaLix.Data.Permissions.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Permissions.FieldsClass(GetNestedName(PermissionsFieldName))
                End Get
            End Property
            Public ReadOnly Property Permitted() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PermittedFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
