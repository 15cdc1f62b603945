' Maps the vwClientEmails database view onto an XPO class with one row per client, carrying the
' client's IDs, an email, the name parts and two mailing flags. Properties store through
' SetPropertyValue under their own names. Two queries read the view through ViewData.View, both
' sorted by LastName. GetClientEmails returns clients who can be mailed. GetClientUnSubscribed
' returns clients flagged as unsubscribed, whatever their other flags. FieldsClass gives the same
' column names as constants and as OperandProperty objects.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Clients with an email address (the primary one first) and their mailing list choice, as the MailChimp sync reads them: ID is the client, ClientID its client ID.
    ''' </summary>
    <Persistent("vwClientEmails")>
    Partial Public Class vwClientEmails
        Inherits MPBaseObject
        ''' <summary>
        ''' The row key, a GUID. Key(False) disables key generation, so rows are identified by the
        ''' value the view returns.
        ''' </summary>
        Private fID As Guid
        <Key(False)>
        Public Property ID() As Guid
            Get
                Return fID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ID", fID, value)
            End Set
        End Property
        ''' <summary>
        ''' A text identifier of up to 50 characters, separate from the GUID key ID.
        ''' </summary>
        Private fClientID As String
        <Size(50)>
        Public Property ClientID() As String
            Get
                Return fClientID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ClientID", fClientID, value)
            End Set
        End Property
        ''' <summary>
        ''' May be null or empty for some rows; GetClientEmails drops those rows through its
        ''' IsNullOrEmpty test.
        ''' </summary>
        Private fEmail As String
        <Size(255)>
        Public Property Email() As String
            Get
                Return fEmail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Email", fEmail, value)
            End Set
        End Property
        Private fFirstName As String
        <Size(100)>
        Public Property FirstName() As String
            Get
                Return fFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FirstName", fFirstName, value)
            End Set
        End Property
        Private fLastName As String
        <Size(100)>
        Public Property LastName() As String
            Get
                Return fLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LastName", fLastName, value)
            End Set
        End Property
        ''' <summary>
        ''' MailingList is the opt-in flag and Unsubscribed the opt-out flag. GetClientEmails
        ''' requires the first true and the second false.
        ''' </summary>
        Private fMailingList As Boolean
        Public Property MailingList() As Boolean
            Get
                Return fMailingList
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("MailingList", fMailingList, value)
            End Set
        End Property
        Private fUnsubscribed As Boolean
        Public Property Unsubscribed() As Boolean
            Get
                Return fUnsubscribed
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Unsubscribed", fUnsubscribed, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' The parameterless constructor binds the object to XPO's Session.DefaultSession, not
            ' to a caller's session.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' XPO runs AfterConstruction for new objects only, not for loaded rows. Nothing is
            ' added beyond the base call.
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The clients on the mailing list that have not unsubscribed.
        ''' </summary>
        Public Shared Function GetClientEmails() As XPView
            ' All three conditions must hold. A client with MailingList true, Unsubscribed false
            ' and an empty Email is excluded, and so is one with an address but Unsubscribed true.
            ' The column names are literals, so renaming a property means editing this text.
            Return ViewData.View(GetType(vwClientEmails), CriteriaOperator.Parse("[MailingList] = True And [Unsubscribed] = False And Not IsNullOrEmpty([Email])"), "LastName")
        End Function
        Public Shared Function GetClientUnSubscribed() As XPView
            ' Only Unsubscribed is tested, so these rows may have MailingList either way and may
            ' have no email.
            Return ViewData.View(GetType(vwClientEmails), CriteriaOperator.Parse("[Unsubscribed] = True"), "LastName")
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first read and reused afterwards. Shadows hides the base class's
                ' Fields.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each constant equals its property name. Each operand property returns a new
        ''' OperandProperty built through GetNestedName on every read.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const IDFieldName As String = "ID"
            Public Const ClientIDFieldName As String = "ClientID"
            Public Const EmailFieldName As String = "Email"
            Public Const FirstNameFieldName As String = "FirstName"
            Public Const LastNameFieldName As String = "LastName"
            Public Const MailingListFieldName As String = "MailingList"
            Public Const UnsubscribedFieldName As String = "Unsubscribed"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(IDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Email() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EmailFieldName))
                End Get
            End Property
            Public ReadOnly Property FirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property LastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property MailingList() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MailingListFieldName))
                End Get
            End Property
            Public ReadOnly Property Unsubscribed() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(UnsubscribedFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
