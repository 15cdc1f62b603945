' Maps one row of the Email table through XPO: an address held for a client, with flags for
' whether it is the client's primary address and whether it has been unsubscribed. Each persistent
' property keeps its value in a private field and writes through SetPropertyValue, so XPO sees the
' change and saves it on commit. The nested FieldsClass, reached through the shared Fields
' property, names the same properties for building criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Email")>
    Partial Public Class Email
        Inherits MPBaseObject
        Private fEmailGUID As Guid
        ''' <summary>
        ''' Key(False) stops XPO from generating the key, so AfterConstruction must assign the Guid
        ''' before a new address is saved.
        ''' </summary>
        <Key(False)>
        Public Property EmailGUID() As Guid
            Get
                Return fEmailGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("EmailGUID", fEmailGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' Saved in a ClientGUID column that holds the client's key. The association name pairs
        ''' this reference with the collection on Client carrying the same name, so XPO keeps the
        ''' two sides in step when the reference changes.
        ''' </summary>
        <Association("Client-Emails"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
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
        ''' <summary>
        ''' Kept per row only: setting it here does not clear the flag on the same client's other
        ''' addresses.
        ''' </summary>
        Private fPrimaryEmail As Boolean
        Public Property PrimaryEmail() As Boolean
            Get
                Return fPrimaryEmail
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PrimaryEmail", fPrimaryEmail, value)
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
        ''' <summary>
        ''' Objects built this way belong to XPO's default session, so they can't be linked to
        ''' objects loaded through another session.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            EmailGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first access and kept in the shared field, so later calls return the same
        ''' instance with no path prefix.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The constants hold property names, not column names: ClientFieldName is "Client" though
        ''' the column is ClientGUID, because criteria name properties and XPO maps them to columns.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const EmailGUIDFieldName As String = "EmailGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const EmailAddressFieldName As String = "EmailAddress"
            Public Const PrimaryEmailFieldName As String = "PrimaryEmail"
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
            ''' <summary>
            ''' Returns Client's own FieldsClass built with this path as its prefix, so criteria can
            ''' go on into the client's properties instead of stopping at the reference.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property EmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EmailAddressFieldName))
                End Get
            End Property
            Public ReadOnly Property PrimaryEmail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrimaryEmailFieldName))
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
