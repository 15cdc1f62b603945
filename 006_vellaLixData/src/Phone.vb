' Maps one row of the Phone table to an XPO persistent object that holds a phone number for a
' client, with its type, extension and primary flag. Each setter goes through SetPropertyValue, so
' XPO records the change for the next commit. A new object gets a fresh Guid key in
' AfterConstruction. Client belongs to the Client-Phones association, while PhoneType is a plain
' reference stored by key. The nested FieldsClass, reached through the shared Fields property,
' builds criteria operands named by property names rather than column names.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Phone")>
    Partial Public Class Phone
        Inherits MPBaseObject
        ''' <summary>
        ''' Key(False) tells XPO not to generate this key, so it must be set before the first save.
        ''' AfterConstruction does that for new objects.
        ''' </summary>
        Private fPhoneGUID As Guid
        <Key(False)>
        Public Property PhoneGUID() As Guid
            Get
                Return fPhoneGUID
            End Get
            Set(ByVal value As Guid)
                ' SetPropertyValue assigns the field and raises XPO's change notification, which
                ' marks the object modified. Writing fPhoneGUID directly would skip that, and the
                ' change would not be tracked for saving.
                SetPropertyValue("PhoneGUID", fPhoneGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' XPO pairs this reference with the collection end that carries the same association name.
        ''' The ClientGUID column holds the client's key, and assigning Nothing stores a null there.
        ''' </summary>
        <Association("Client-Phones"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fPhoneType As PhoneType
        ''' <summary>
        ''' Without an Association attribute this reference has no collection end. The PhoneTypeGUID
        ''' column holds the referenced type's key.
        ''' </summary>
        <Persistent("PhoneTypeGUID")>
        Public Property PhoneType() As PhoneType
            Get
                Return fPhoneType
            End Get
            Set(ByVal value As PhoneType)
                SetPropertyValue("PhoneType", fPhoneType, value)
            End Set
        End Property
        Private fPhoneNo As String
        ''' <summary>
        ''' Size(50) gives the column length XPO uses when it creates the schema. This setter does
        ''' not shorten longer values.
        ''' </summary>
        <Size(50)>
        Public Property PhoneNo() As String
            Get
                Return fPhoneNo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PhoneNo", fPhoneNo, value)
            End Set
        End Property
        Private fPhoneExtension As String
        <Size(20)>
        Public Property PhoneExtension() As String
            Get
                Return fPhoneExtension
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PhoneExtension", fPhoneExtension, value)
            End Set
        End Property
        ''' <summary>
        ''' Setting this flag does not change the client's other phones. Keeping a single primary
        ''' phone per client is not done in this class.
        ''' </summary>
        Private fPrimaryPhone As Boolean
        Public Property PrimaryPhone() As Boolean
            Get
                Return fPrimaryPhone
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PrimaryPhone", fPrimaryPhone, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' This constructor binds the object to Session.DefaultSession. XPO rejects references
        ''' between objects from different sessions, so use the session constructor when linking to
        ''' objects loaded elsewhere.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            PhoneGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' The field set is created on first use and then reused. Shadows hides the base
                ' Fields, so Phone.Fields returns this class's members.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each member returns a new operand named by its property path. For example,
        ''' Phone.Fields.PhoneType.PhoneType_ passes "PhoneType" as the prefix to PhoneType's field
        ''' set, which gives the path "PhoneType.PhoneType_" for criteria that navigate the
        ''' reference.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const PhoneGUIDFieldName As String = "PhoneGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const PhoneTypeFieldName As String = "PhoneType"
            Public Const PhoneNoFieldName As String = "PhoneNo"
            Public Const PhoneExtensionFieldName As String = "PhoneExtension"
            Public Const PrimaryPhoneFieldName As String = "PrimaryPhone"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' This constructor takes the path of the reference that leads here, so that
            ''' GetNestedName can prefix every member name with it.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property PhoneGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhoneGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property PhoneType() As Global.vellaLix.Data.PhoneType.FieldsClass
                Get
                    Return New Global.vellaLix.Data.PhoneType.FieldsClass(GetNestedName(PhoneTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property PhoneNo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhoneNoFieldName))
                End Get
            End Property
            Public ReadOnly Property PhoneExtension() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhoneExtensionFieldName))
                End Get
            End Property
            Public ReadOnly Property PrimaryPhone() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrimaryPhoneFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
