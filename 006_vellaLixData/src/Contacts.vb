' Maps one row of the Contacts table. A row is a contact with a client, tagged with a ContactTypes
' entry, with a date and time, message text, a document location, SMS values, a reminder
' appointment date, a completion flag and referral markers. Client and ContactTypes are object
' references saved as their key columns, while ReferralGUID and UserID are plain values with no
' object behind them. Every setter routes through SetPropertyValue so the session tracks changes.
' A new object gets its Guid key in AfterConstruction, and FieldsClass gives matching criteria
' paths, nesting into the Client and ContactTypes field classes for the two references.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Contacts")>
    Partial Public Class Contacts
        Inherits MPBaseObject
        Private fContactGUID As Guid
        ''' <summary>
        ''' The key is assigned in code, not by the database, so uniqueness rests on the
        ''' Guid.NewGuid call below.
        ''' </summary>
        <Key(False)>
        Public Property ContactGUID() As Guid
            Get
                Return fContactGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ContactGUID", fContactGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The ClientGUID column holds the linked client's key. When it loads as Nothing, the
        ''' read-only ClientGUID property of this class returns Guid.Empty instead of failing.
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
        Private fContactTypes As ContactTypes
        ''' <summary>
        ''' The ContactTypeID column holds the integer identity key of ContactTypes. A newly created
        ''' type therefore has to be saved before or together with this contact for that key to
        ''' exist.
        ''' </summary>
        <Persistent("ContactTypeID")>
        Public Property ContactTypes() As ContactTypes
            Get
                Return fContactTypes
            End Get
            Set(ByVal value As ContactTypes)
                SetPropertyValue("ContactTypes", fContactTypes, value)
            End Set
        End Property
        Private fContactDate As DateTime
        ''' <summary>
        ''' Date and time are kept in two separate DateTime columns, so matching one moment means
        ''' comparing both. A value never assigned stays DateTime.MinValue in memory.
        ''' </summary>
        Public Property ContactDate() As DateTime
            Get
                Return fContactDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ContactDate", fContactDate, value)
            End Set
        End Property
        Private fContactTime As DateTime
        Public Property ContactTime() As DateTime
            Get
                Return fContactTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ContactTime", fContactTime, value)
            End Set
        End Property
        Private fMessageDetail As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps the message to the provider's unbounded text type, so long
        ''' messages are not cut at a fixed length.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property MessageDetail() As String
            Get
                Return fMessageDetail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MessageDetail", fMessageDetail, value)
            End Set
        End Property
        Private fDocumentLocation As String
        ''' <summary>
        ''' Capped at 255 characters, which bounds any stored location string.
        ''' </summary>
        <Size(255)>
        Public Property DocumentLocation() As String
            Get
                Return fDocumentLocation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DocumentLocation", fDocumentLocation, value)
            End Set
        End Property
        Private fCRC As String
        <Size(50)>
        Public Property CRC() As String
            Get
                Return fCRC
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CRC", fCRC, value)
            End Set
        End Property
        Private fSMSMsgID As String
        ''' <summary>
        ''' SMSMsgID and SMSSessionID are capped at 50 characters. This class stores all three SMS
        ''' values as given and does not check them.
        ''' </summary>
        <Size(50)>
        Public Property SMSMsgID() As String
            Get
                Return fSMSMsgID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SMSMsgID", fSMSMsgID, value)
            End Set
        End Property
        Private fSMSResult As Integer
        Public Property SMSResult() As Integer
            Get
                Return fSMSResult
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("SMSResult", fSMSResult, value)
            End Set
        End Property
        Private fSMSSessionID As String
        <Size(50)>
        Public Property SMSSessionID() As String
            Get
                Return fSMSSessionID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SMSSessionID", fSMSSessionID, value)
            End Set
        End Property
        Private fReminderAppointmentDate As DateTime
        ''' <summary>
        ''' An unset reminder date stays DateTime.MinValue in memory, so a check for a missing
        ''' reminder has to compare against that value.
        ''' </summary>
        Public Property ReminderAppointmentDate() As DateTime
            Get
                Return fReminderAppointmentDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ReminderAppointmentDate", fReminderAppointmentDate, value)
            End Set
        End Property
        Private fCompleted As Boolean
        Public Property Completed() As Boolean
            Get
                Return fCompleted
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Completed", fCompleted, value)
            End Set
        End Property
        Private fReferralGUID As Guid
        ''' <summary>
        ''' A plain Guid, not a reference: XPO loads no related object for it and keeps no
        ''' association, so finding what it names takes a separate query. Guid.Empty is the unset
        ''' value.
        ''' </summary>
        Public Property ReferralGUID() As Guid
            Get
                Return fReferralGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferralGUID", fReferralGUID, value)
            End Set
        End Property
        Private fIsCurrentReferral As Boolean
        Public Property IsCurrentReferral() As Boolean
            Get
                Return fIsCurrentReferral
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IsCurrentReferral", fIsCurrentReferral, value)
            End Set
        End Property
        Private fUserID As Integer
        ''' <summary>
        ''' A raw integer here, whereas ConsultationPermission keeps its user as a Users reference
        ''' in a column of the same name. Criteria on this class compare the number directly.
        ''' </summary>
        Public Property UserID() As Integer
            Get
                Return fUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("UserID", fUserID, value)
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
            ContactGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Created once on first read and reused. Having no path prefix, it yields top-level paths
        ''' for this class.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants repeat the literals passed to SetPropertyValue above. Renaming a property
        ''' means updating its literal, its constant and its operand together.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ContactGUIDFieldName As String = "ContactGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const ContactTypesFieldName As String = "ContactTypes"
            Public Const ContactDateFieldName As String = "ContactDate"
            Public Const ContactTimeFieldName As String = "ContactTime"
            Public Const MessageDetailFieldName As String = "MessageDetail"
            Public Const DocumentLocationFieldName As String = "DocumentLocation"
            Public Const CRCFieldName As String = "CRC"
            Public Const SMSMsgIDFieldName As String = "SMSMsgID"
            Public Const SMSResultFieldName As String = "SMSResult"
            Public Const SMSSessionIDFieldName As String = "SMSSessionID"
            Public Const ReminderAppointmentDateFieldName As String = "ReminderAppointmentDate"
            Public Const CompletedFieldName As String = "Completed"
            Public Const ReferralGUIDFieldName As String = "ReferralGUID"
            Public Const IsCurrentReferralFieldName As String = "IsCurrentReferral"
            Public Const UserIDFieldName As String = "UserID"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ContactGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns a Client field class rooted at Client, so members read from it form paths
            ''' through the reference, letting contacts be filtered by a client column.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Roots the ContactTypes field class at ContactTypes, so a criterion can reach a type
            ''' column such as its name through the contact.
            ''' </summary>
            Public ReadOnly Property ContactTypes() As Global.vellaLix.Data.ContactTypes.FieldsClass
                Get
                    Return New Global.vellaLix.Data.ContactTypes.FieldsClass(GetNestedName(ContactTypesFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactDateFieldName))
                End Get
            End Property
            Public ReadOnly Property ContactTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ContactTimeFieldName))
                End Get
            End Property
            Public ReadOnly Property MessageDetail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MessageDetailFieldName))
                End Get
            End Property
            Public ReadOnly Property DocumentLocation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DocumentLocationFieldName))
                End Get
            End Property
            Public ReadOnly Property CRC() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CRCFieldName))
                End Get
            End Property
            Public ReadOnly Property SMSMsgID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SMSMsgIDFieldName))
                End Get
            End Property
            Public ReadOnly Property SMSResult() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SMSResultFieldName))
                End Get
            End Property
            Public ReadOnly Property SMSSessionID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SMSSessionIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReminderAppointmentDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReminderAppointmentDateFieldName))
                End Get
            End Property
            Public ReadOnly Property Completed() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(CompletedFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property IsCurrentReferral() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IsCurrentReferralFieldName))
                End Get
            End Property
            Public ReadOnly Property UserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UserIDFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
