' Maps one row of the WaitingList table: a client waiting for a place, when the entry was added,
' and free-text notes. Each setter goes through SetPropertyValue, so XPO sees the change and saves
' it when the owning session or unit of work commits. A new object gets its key in
' AfterConstruction. Fields hands out criteria operands named after the properties, for querying
' this class and, through Client, the client it points to.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("WaitingList")>
    Partial Public Class WaitingList
        Inherits MPBaseObject
        Private fWaitingListGUID As Guid
        ''' <summary>
        ''' Key(False) tells XPO not to generate the key, which is why AfterConstruction must assign
        ''' a fresh GUID before the object is first saved.
        ''' </summary>
        <Key(False)>
        Public Property WaitingListGUID() As Guid
            Get
                Return fWaitingListGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("WaitingListGUID", fWaitingListGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The reference is stored in the ClientGUID column as the key of the Client object.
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
        Private fDateAdded As DateTime
        Public Property DateAdded() As DateTime
            Get
                Return fDateAdded
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DateAdded", fDateAdded, value)
            End Set
        End Property
        Private fWaitingListNotes As String
        ''' <summary>
        ''' Unlimited size maps the notes to the provider's unbounded text type instead of a
        ''' fixed-length column.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property WaitingListNotes() As String
            Get
                Return fWaitingListNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("WaitingListNotes", fWaitingListNotes, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Objects made with this constructor belong to XPO's default session, not to a unit of
        ''' work of the caller.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            WaitingListGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The shared instance is made on first use and reused after that; its operands
                ' carry no path prefix.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const WaitingListGUIDFieldName As String = "WaitingListGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const DateAddedFieldName As String = "DateAdded"
            Public Const WaitingListNotesFieldName As String = "WaitingListNotes"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property WaitingListGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(WaitingListGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own field set built with Client as the prefix, so operands taken
            ''' from it reach the client's properties through this reference.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property DateAdded() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DateAddedFieldName))
                End Get
            End Property
            Public ReadOnly Property WaitingListNotes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(WaitingListNotesFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
