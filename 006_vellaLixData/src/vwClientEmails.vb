Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Client email addresses with the client's mailing list choice, for the mailing list.
    ''' </summary>
    <Persistent("vwClientEmails")>
    Partial Public Class vwClientEmails
        Inherits MPBaseObject
        Private fEmailGUID As Guid
        <Key(False)>
        Public Property EmailGUID() As Guid
            Get
                Return fEmailGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("EmailGUID", fEmailGUID, value)
            End Set
        End Property
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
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
        Private fEmailAddress As String
        <Size(255)>
        Public Property EmailAddress() As String
            Get
                Return fEmailAddress
            End Get
            Set(ByVal value As String)
                SetPropertyValue("EmailAddress", fEmailAddress, value)
            End Set
        End Property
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
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The addresses of clients on the mailing list that have not unsubscribed.
        ''' </summary>
        Public Shared Function GetClientEmails() As XPView
            Return ViewData.View(GetType(vwClientEmails), CriteriaOperator.Parse("[MailingList] = True And [Unsubscribed] = False And Not IsNullOrEmpty([EmailAddress])"), "LastName")
        End Function
        Public Shared Function GetClientUnSubscribed() As XPView
            Return ViewData.View(GetType(vwClientEmails), CriteriaOperator.Parse("[Unsubscribed] = True"), "LastName")
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const EmailGUIDFieldName As String = "EmailGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const FirstNameFieldName As String = "FirstName"
            Public Const LastNameFieldName As String = "LastName"
            Public Const EmailAddressFieldName As String = "EmailAddress"
            Public Const MailingListFieldName As String = "MailingList"
            Public Const UnsubscribedFieldName As String = "Unsubscribed"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property EmailGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EmailGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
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
            Public ReadOnly Property EmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EmailAddressFieldName))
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
