' Maps one audit entry, holding a batch ID, a client Guid, three identifier strings (HPII, HPIO
' and HealthIdentifier), the operation and operator names, sent and received message IDs, a
' timestamp and a version string. A new object receives a fresh Guid key in AfterConstruction,
' because XPO is told not to generate one. Each setter runs through SetPropertyValue, so XPO
' tracks edits and persists them on commit. Rows are found by comparing these plain values in
' criteria built from the Fields helper. No property here is an XPO reference, so loading an entry
' never pulls in related objects.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("HIServiceAuditLog")>
    Partial Public Class HIServiceAuditLog
        Inherits MPBaseObject
        ''' <summary>
        ''' The Persistent attribute on the class fixes the table name, so renaming the class does
        ''' not move the data to a new table.
        ''' </summary>
        Private fHIServiceAuditLogGUID As Guid
        ''' <summary>
        ''' Key(False) means XPO leaves this Guid empty, so it must be assigned before the object is
        ''' saved.
        ''' </summary>
        <Key(False)>
        Public Property HIServiceAuditLogGUID() As Guid
            Get
                Return fHIServiceAuditLogGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HIServiceAuditLogGUID", fHIServiceAuditLogGUID, value)
            End Set
        End Property
        Private fBatchID As String
        ''' <summary>
        ''' At 50 characters this has the same width as the error log's BatchID, so one batch value
        ''' fits in both tables.
        ''' </summary>
        <Size(50)>
        Public Property BatchID() As String
            Get
                Return fBatchID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("BatchID", fBatchID, value)
            End Set
        End Property
        Private fClientGUID As Guid
        ''' <summary>
        ''' Stored as a plain Guid rather than an XPO reference, so no association or foreign key is
        ''' created and the client row is never loaded through it.
        ''' </summary>
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fHPII As String
        ''' <summary>
        ''' HPII, HPIO and HealthIdentifier each get a 20-character column.
        ''' </summary>
        <Size(20)>
        Public Property HPII() As String
            Get
                Return fHPII
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HPII", fHPII, value)
            End Set
        End Property
        Private fHPIO As String
        <Size(20)>
        Public Property HPIO() As String
            Get
                Return fHPIO
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HPIO", fHPIO, value)
            End Set
        End Property
        Private fHealthIdentifier As String
        <Size(20)>
        Public Property HealthIdentifier() As String
            Get
                Return fHealthIdentifier
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HealthIdentifier", fHealthIdentifier, value)
            End Set
        End Property
        Private fOperation As String
        <Size(100)>
        Public Property Operation() As String
            Get
                Return fOperation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Operation", fOperation, value)
            End Set
        End Property
        Private fOperator_ As String
        ''' <summary>
        ''' Operator is a VB keyword, hence the trailing underscore on the property; Persistent maps
        ''' it back to a column named Operator, while criteria still use the property name
        ''' Operator_.
        ''' </summary>
        <Size(100), Persistent("Operator")>
        Public Property Operator_() As String
            Get
                Return fOperator_
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Operator_", fOperator_, value)
            End Set
        End Property
        Private fSentMessageID As String
        ''' <summary>
        ''' The sent and received message IDs use the same 100-character width as the error log, so
        ''' an ID can be copied between the two tables unchanged.
        ''' </summary>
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
        ''' DateTime is a value type, so an unset Timestamp reads as DateTime.MinValue rather than
        ''' Nothing.
        ''' </summary>
        Public Property Timestamp() As DateTime
            Get
                Return fTimestamp
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("Timestamp", fTimestamp, value)
            End Set
        End Property
        Private fVersion As String
        ''' <summary>
        ''' Version is held as text, so comparisons are by character, for example "10" sorts before
        ''' "9".
        ''' </summary>
        <Size(20)>
        Public Property Version() As String
            Get
                Return fVersion
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Version", fVersion, value)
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
            HIServiceAuditLogGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is created on first use and shared by every caller afterwards.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const HIServiceAuditLogGUIDFieldName As String = "HIServiceAuditLogGUID"
            Public Const BatchIDFieldName As String = "BatchID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const HPIIFieldName As String = "HPII"
            Public Const HPIOFieldName As String = "HPIO"
            Public Const HealthIdentifierFieldName As String = "HealthIdentifier"
            Public Const OperationFieldName As String = "Operation"
            ''' <summary>
            ''' This holds the property name, not the column name, because XPO criteria resolve
            ''' properties; the value "Operator" would match no member.
            ''' </summary>
            Public Const Operator_FieldName As String = "Operator_"
            Public Const SentMessageIDFieldName As String = "SentMessageID"
            Public Const ReceivedMessageIDFieldName As String = "ReceivedMessageID"
            Public Const TimestampFieldName As String = "Timestamp"
            Public Const VersionFieldName As String = "Version"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property HIServiceAuditLogGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HIServiceAuditLogGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property BatchID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BatchIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property HPII() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HPIIFieldName))
                End Get
            End Property
            Public ReadOnly Property HPIO() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HPIOFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthIdentifier() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthIdentifierFieldName))
                End Get
            End Property
            Public ReadOnly Property Operation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OperationFieldName))
                End Get
            End Property
            Public ReadOnly Property Operator_() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Operator_FieldName))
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
            Public ReadOnly Property Version() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(VersionFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
