' Maps each row of the Permissions table to an XPO object with an integer ID, a name and a
' description. Unlike the GUID-keyed classes, the key is an integer that AfterConstruction leaves
' alone. The class also exposes the CoreData ID as a constant for permission checks. The shared
' Fields instance provides operands for criteria on the three properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Permissions")>
    Partial Public Class Permissions
        Inherits MPBaseObject
        Private fID As Integer
        ''' <summary>
        ''' Key(False) stops XPO from generating IDs, and AfterConstruction assigns none, so a new
        ''' permission keeps 0 unless the caller sets ID before saving; two such rows would share
        ''' that key.
        ''' </summary>
        <Key(False)>
        Public Property ID() As Integer
            Get
                Return fID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ID", fID, value)
            End Set
        End Property
        Private fPermissionName As String
        ''' <summary>
        ''' In the database the name is at most 100 characters and the description at most 255.
        ''' </summary>
        <Size(100)>
        Public Property PermissionName() As String
            Get
                Return fPermissionName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PermissionName", fPermissionName, value)
            End Set
        End Property
        Private fPermissionDescription As String
        <Size(255)>
        Public Property PermissionDescription() As String
            Get
                Return fPermissionDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PermissionDescription", fPermissionDescription, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Binds new objects to the shared default session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ' The permission that guards the maintenance lists (core data) such as task templates.
        Public Const CoreData As Integer = 3001
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const IDFieldName As String = "ID"
            Public Const PermissionNameFieldName As String = "PermissionName"
            Public Const PermissionDescriptionFieldName As String = "PermissionDescription"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Compared with CoreData, for example Fields.ID equal to 3001, this finds that
            ''' permission's row.
            ''' </summary>
            Public ReadOnly Property ID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IDFieldName))
                End Get
            End Property
            Public ReadOnly Property PermissionName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PermissionNameFieldName))
                End Get
            End Property
            Public ReadOnly Property PermissionDescription() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PermissionDescriptionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
