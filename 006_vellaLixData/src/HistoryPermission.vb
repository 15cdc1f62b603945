' Maps rows of the HistoryPermission table to an XPO object that pairs one Users record and one
' Client record with an Integer Permitted value. New instances receive a random Guid key in
' AfterConstruction. The nested FieldsClass offers property paths, including nested ones into
' Users and Client, for CriteriaOperator filters.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("HistoryPermission")>
    Partial Public Class HistoryPermission
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) means XPO does not assign this Guid; AfterConstruction does for new objects.
        ''' </summary>
        Private fHistoryPermissionGUID As Guid
        <Key(False)>
        Public Property HistoryPermissionGUID() As Guid
            Get
                Return fHistoryPermissionGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HistoryPermissionGUID", fHistoryPermissionGUID, value)
            End Set
        End Property
        Private fUser As Users
        ''' <summary>
        ''' Stored as the UserID column holding the referenced user's key; with no Association
        ''' attribute it is a one-way reference.
        ''' </summary>
        <Persistent("UserID")>
        Public Property User() As Users
            Get
                Return fUser
            End Get
            Set(ByVal value As Users)
                SetPropertyValue("User", fUser, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' Also one-way, and stored in the ClientGUID column.
        ''' </summary>
        <Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        ''' <summary>
        ''' An Integer rather than a Boolean; any value is accepted here, and a new record starts at
        ''' zero until set.
        ''' </summary>
        Private fPermitted As Integer
        Public Property Permitted() As Integer
            Get
                Return fPermitted
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Permitted", fPermitted, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Falls back to Session.DefaultSession when no session is passed, so the object is
            ' tracked by that shared session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            HistoryPermissionGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' The shared FieldsClass is made on first access and reused; Shadows keeps it from
        ''' resolving to the base class's Fields.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const HistoryPermissionGUIDFieldName As String = "HistoryPermissionGUID"
            Public Const UserFieldName As String = "User"
            Public Const ClientFieldName As String = "Client"
            Public Const PermittedFieldName As String = "Permitted"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HistoryPermissionGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HistoryPermissionGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Nests Users' FieldsClass under the User path, so filters can reach the user's own
            ''' members as User dot a Users property.
            ''' </summary>
            Public ReadOnly Property User() As Global.vellaLix.Data.Users.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Users.FieldsClass(GetNestedName(UserFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Does the same for Client, giving paths of Client dot a Client property.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Path for Permitted; criteria built from it compare against the stored integer.
            ''' </summary>
            Public ReadOnly Property Permitted() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PermittedFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
