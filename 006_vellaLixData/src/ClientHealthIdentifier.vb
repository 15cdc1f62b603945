' Maps one row of the ClientHealthIdentifier table to an XPO object: a Guid key, a Client
' reference, an identifier string of at most 20 characters, two integer status codes, a current
' flag and an assignment date. New objects get a fresh key in AfterConstruction, while objects
' loaded from the table keep the stored one. Client is one end of the
' "Client-ClientHealthIdentifier" association, so XPO keeps it paired with the collection on
' Client declared under that name. The nested FieldsClass gives name constants and criteria
' operands, and its Client member chains into Client's own FieldsClass for filters that go through
' the reference.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("ClientHealthIdentifier")>
    Partial Public Class ClientHealthIdentifier
        Inherits MPBaseObject
        ''' <summary>
        ''' Holds the primary key; AfterConstruction fills it for new objects and XPO fills it from
        ''' the row for loaded ones.
        ''' </summary>
        Private fHealthIdentifierGUID As Guid
        ''' <summary>
        ''' Key(False) means neither XPO nor the database generates this value, so without the
        ''' Guid.NewGuid call in AfterConstruction new rows would be keyed Guid.Empty.
        ''' </summary>
        <Key(False)>
        Public Property HealthIdentifierGUID() As Guid
            Get
                Return fHealthIdentifierGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HealthIdentifierGUID", fHealthIdentifierGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The association name must match the one on the collection in Client; assigning Client
        ''' here adds this object to that collection and assigning Nothing removes it.
        ''' Persistent("Client") names the column that stores the client's key.
        ''' </summary>
        <Association("Client-ClientHealthIdentifier"), Persistent("Client")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fHealthIdentifier As String
        ''' <summary>
        ''' Size(20) maps the column with room for 20 characters instead of XPO's default of 100.
        ''' </summary>
        <Size(20)>
        Public Property HealthIdentifier() As String
            Get
                Return fHealthIdentifier
            End Get
            Set(ByVal value As String)
                ' The setter runs no format check; any string, Nothing included, is accepted as
                ' given.
                SetPropertyValue("HealthIdentifier", fHealthIdentifier, value)
            End Set
        End Property
        Private fNumberStatus As Integer
        ''' <summary>
        ''' Plain integer code with no named values in this class; a new object holds 0 until it is
        ''' set.
        ''' </summary>
        Public Property NumberStatus() As Integer
            Get
                Return fNumberStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("NumberStatus", fNumberStatus, value)
            End Set
        End Property
        Private fRecordStatus As Integer
        ''' <summary>
        ''' Separate from NumberStatus; both default to 0, and nothing here ties their values
        ''' together.
        ''' </summary>
        Public Property RecordStatus() As Integer
            Get
                Return fRecordStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("RecordStatus", fRecordStatus, value)
            End Set
        End Property
        Private fIsCurrent As Boolean
        ''' <summary>
        ''' Defaults to False. Setting it on one identifier does not touch a client's other
        ''' identifiers, so keeping a single current one per client is left to the calling code.
        ''' </summary>
        Public Property IsCurrent() As Boolean
            Get
                Return fIsCurrent
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsCurrent", fIsCurrent, value)
            End Set
        End Property
        Private fAssignmentDate As DateTime
        ''' <summary>
        ''' Holds DateTime.MinValue until assigned; AfterConstruction sets only the key, not this
        ''' date.
        ''' </summary>
        Public Property AssignmentDate() As DateTime
            Get
                Return fAssignmentDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AssignmentDate", fAssignmentDate, value)
            End Set
        End Property
        ''' <summary>
        ''' Binds the object to the given session, through which the Client reference is resolved
        ''' and the row is saved.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Uses XPO's shared default session; a Client assigned to such an object must come
            ' from that same session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            HealthIdentifierGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Shared cache of the FieldsClass instance, created on first use of Fields.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const HealthIdentifierGUIDFieldName As String = "HealthIdentifierGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const HealthIdentifierFieldName As String = "HealthIdentifier"
            Public Const NumberStatusFieldName As String = "NumberStatus"
            Public Const RecordStatusFieldName As String = "RecordStatus"
            Public Const IsCurrentFieldName As String = "IsCurrent"
            Public Const AssignmentDateFieldName As String = "AssignmentDate"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each getter returns a new operand named by the constant, so a renamed constant
            ''' updates every criterion built through it.
            ''' </summary>
            Public ReadOnly Property HealthIdentifierGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthIdentifierGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    ' Returns Client's FieldsClass prefixed with "Client", so its members produce
                    ' paths such as "Client.<member>" for filtering identifiers by properties of
                    ' their client.
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthIdentifier() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthIdentifierFieldName))
                End Get
            End Property
            Public ReadOnly Property NumberStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NumberStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property RecordStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RecordStatusFieldName))
                End Get
            End Property
            Public ReadOnly Property IsCurrent() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsCurrentFieldName))
                End Get
            End Property
            Public ReadOnly Property AssignmentDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AssignmentDateFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
