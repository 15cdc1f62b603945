' Maps the Role table to an XPO object that carries a role name, a flag for inclusion in a
' practitioner list, and the role's collection of RolePermissions rows. Unlike the Guid-keyed
' types here, its key is an integer that XPO generates, so AfterConstruction assigns nothing. The
' RolePermissions collection and the Role reference on RolePermissions are tied together by their
' shared association name. The nested FieldsClass supplies a criteria operand for each member.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Role")>
    Partial Public Class Role
        Inherits MPBaseObject
        Private fRoleID As Integer
        ''' <summary>
        ''' Key(True) lets XPO generate the integer key when the object is first saved. Until then a
        ''' new Role holds the Integer default of 0.
        ''' </summary>
        <Key(True)>
        Public Property RoleID() As Integer
            Get
                Return fRoleID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("RoleID", fRoleID, value)
            End Set
        End Property
        Private fRole As String
        <Size(50)>
        Public Property Role() As String
            Get
                Return fRole
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Role", fRole, value)
            End Set
        End Property
        Private fIncludeInPractitionerList As Boolean
        Public Property IncludeInPractitionerList() As Boolean
            Get
                Return fIncludeInPractitionerList
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IncludeInPractitionerList", fIncludeInPractitionerList, value)
            End Set
        End Property
        ''' <summary>
        ''' This association name must match the one on RolePermissions.Role exactly, because XPO
        ''' uses it to pair this collection with that reference. Adding a RolePermissions here sets
        ''' its Role, and setting its Role places it in this collection.
        ''' </summary>
        <Association("Role-RolePermissions")>
        Public ReadOnly Property RolePermissions() As XPCollection(Of RolePermissions)
            Get
                Return GetCollection(Of RolePermissions)("RolePermissions")
            End Get
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' Nothing is initialized here because the key is generated by XPO and no member needs a
        ''' default value.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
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
            Public Const RoleIDFieldName As String = "RoleID"
            Public Const RoleFieldName As String = "Role"
            Public Const IncludeInPractitionerListFieldName As String = "IncludeInPractitionerList"
            Public Const RolePermissionsFieldName As String = "RolePermissions"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property RoleID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RoleIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Role() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RoleFieldName))
                End Get
            End Property
            Public ReadOnly Property IncludeInPractitionerList() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IncludeInPractitionerListFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The collection is exposed as a plain operand rather than a nested FieldsClass.
            ''' Members of the collected rows therefore cannot be chained from it.
            ''' </summary>
            Public ReadOnly Property RolePermissions() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RolePermissionsFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
