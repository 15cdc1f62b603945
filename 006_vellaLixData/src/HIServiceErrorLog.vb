' Maps one error entry in the table HIServiceErrorLog: a batch ID, an error number and message,
' the sent and received message IDs, and a timestamp, under a Guid the object assigns itself when
' first constructed. BatchID and the two message-ID columns have the same widths as on
' HIServiceAuditLog, so a value recorded on an audit row can be stored and compared here
' unchanged. Setters go through SetPropertyValue, so XPO tracks each edit until the session
' commits. The Fields helper supplies operands for criteria on these seven properties.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("HIServiceErrorLog")>
    Partial Public Class HIServiceErrorLog
        Inherits MPBaseObject
        ''' <summary>
        ''' The Persistent attribute on the class pins the table name independently of the class
        ''' name.
        ''' </summary>
        Private fHIServiceErrorLogGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO leaves the key empty, so AfterConstruction must set it before the
        ''' object is saved.
        ''' </summary>
        <Key(False)>
        Public Property HIServiceErrorLogGUID() As Guid
            Get
                Return fHIServiceErrorLogGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HIServiceErrorLogGUID", fHIServiceErrorLogGUID, value)
            End Set
        End Property
        Private fBatchID As String
        <Size(50)>
        Public Property BatchID() As String
            Get
                Return fBatchID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BatchID", fBatchID, value)
            End Set
        End Property
        Private fNumber As String
        ''' <summary>
        ''' Number is text rather than an integer, so a value such as "007" keeps its leading zero
        ''' and ordering is by character, with "10" before "9".
        ''' </summary>
        <Size(50)>
        Public Property Number() As String
            Get
                Return fNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Number", fNumber, value)
            End Set
        End Property
        Private fMessage As String
        ''' <summary>
        ''' Unlimited maps to the provider's largest text type, so long messages are not cut to a
        ''' fixed width.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Message() As String
            Get
                Return fMessage
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Message", fMessage, value)
            End Set
        End Property
        Private fSentMessageID As String
        <Size(100)>
        Public Property SentMessageID() As String
            Get
                Return fSentMessageID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SentMessageID", fSentMessageID, value)
            End Set
        End Property
        Private fReceivedMessageID As String
        <Size(100)>
        Public Property ReceivedMessageID() As String
            Get
                Return fReceivedMessageID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReceivedMessageID", fReceivedMessageID, value)
            End Set
        End Property
        Private fTimestamp As DateTime
        ''' <summary>
        ''' As a value type, an unset Timestamp reads as DateTime.MinValue rather than Nothing.
        ''' </summary>
        Public Property Timestamp() As DateTime
            Get
                Return fTimestamp
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("Timestamp", fTimestamp, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Creates the object in the shared default session; the session overload is the way to
            ' join another unit of work.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            HIServiceErrorLogGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is created once and reused, since it holds no per-object state.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant equals its property name, and criteria built from these constants stop
            ''' resolving if a property is renamed without its constant.
            ''' </summary>
            Public Const HIServiceErrorLogGUIDFieldName As String = "HIServiceErrorLogGUID"
            Public Const BatchIDFieldName As String = "BatchID"
            Public Const NumberFieldName As String = "Number"
            Public Const MessageFieldName As String = "Message"
            Public Const SentMessageIDFieldName As String = "SentMessageID"
            Public Const ReceivedMessageIDFieldName As String = "ReceivedMessageID"
            Public Const TimestampFieldName As String = "Timestamp"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HIServiceErrorLogGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HIServiceErrorLogGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property BatchID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BatchIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Number() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NumberFieldName))
                End Get
            End Property
            Public ReadOnly Property Message() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MessageFieldName))
                End Get
            End Property
            Public ReadOnly Property SentMessageID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SentMessageIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReceivedMessageID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReceivedMessageIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Timestamp() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TimestampFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
