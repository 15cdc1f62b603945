' Adds a permission grant to the data layer: each row links one user to one permission and says
' whether it is allowed. Rows are keyed by a Guid that is made only when a new object is built.
' The User and Permissions references are saved under the UserID and PermissionID columns. Each
' setter writes through SetPropertyValue, so the owning session sees the change and saves it on
' commit. FieldsClass builds typed criteria paths, and its User and Permissions members step into
' those classes' own FieldsClass.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("UserPermissions")>
    Partial Public Class UserPermissions
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the Guid key; it stays unset on a new object until AfterConstruction
        ''' assigns it.
        ''' </summary>
        Private fUserPermissionsGUID As Guid
        ''' <summary>
        ''' Key(False) means the store does not generate this key, so the object must supply it
        ''' before its first save.
        ''' </summary>
        <Key(False)>
        Public Property UserPermissionsGUID() As Guid
            Get
                Return fUserPermissionsGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("UserPermissionsGUID", fUserPermissionsGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' The reference is held as an object in memory, but only the user's key is stored, in the
        ''' UserID column named by the attribute below.
        ''' </summary>
        Private fUser As Users
        <Persistent("UserID")>
        Public Property User() As Users
            Get
                Return fUser
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("User", fUser, value)
            End Set
        End Property
        ''' <summary>
        ''' As with User, only the permission's key is stored, under the PermissionID column.
        ''' </summary>
        Private fPermissions As Permissions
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
        ''' A new row starts with Permitted False, because AfterConstruction sets only the key.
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
        ''' <summary>
        ''' Objects made with this constructor belong to Session.DefaultSession, so committing a
        ''' UOWBPA does not save them.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            UserPermissionsGUID = Guid.NewGuid()
        End Sub
        ' The permission a user needs to issue a refund without an administrator's authorisation.
        Public Const CanIssueRefunds As Integer = 2010
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is created on first read and then reused for every later call.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const UserPermissionsGUIDFieldName As String = "UserPermissionsGUID"
            Public Const UserFieldName As String = "User"
            Public Const PermissionsFieldName As String = "Permissions"
            Public Const PermittedFieldName As String = "Permitted"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property UserPermissionsGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserPermissionsGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns the Users field set built with the nested name "User", so Fields.User.UserID
            ''' names the path User.UserID in criteria.
            ''' </summary>
            Public ReadOnly Property User() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(UserFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Works like User: paths through Permissions start with "Permissions.".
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
