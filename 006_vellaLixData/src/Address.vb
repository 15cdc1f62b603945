' Maps the Address table: one postal address for a client, with a type, two free-text lines of up
' to 100 characters each, a postcode and a primary flag. Client, AddressType and Postcode are
' object references that XPO stores in the ClientGUID, AddressTypeGUID and PostcodeGUID columns,
' so a loaded address leads straight to those related records. A new address gets a fresh GUID key
' in AfterConstruction. The shared Fields object builds criteria, including paths into the
' referenced classes' own fields.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Address")>
    Partial Public Class Address
        Inherits MPBaseObject
        Private fAddressGUID As Guid
        <Key(False)>
        Public Property AddressGUID() As Guid
            Get
                Return fAddressGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AddressGUID", fAddressGUID, value)
            End Set
        End Property
        Private fClient As Client
        ''' <summary>
        ''' The association name ties this reference to the Client member declared under
        ''' Client-Addresses, and XPO keeps the two ends in step. Renaming the string on one side
        ''' only breaks the pairing; the column is ClientGUID while the property is Client.
        ''' </summary>
        <Association("Client-Addresses"), Persistent("ClientGUID")>
        Public Property Client() As Client
            Get
                Return fClient
            End Get
            Set(ByVal value As Client)
                SetPropertyValue("Client", fClient, value)
            End Set
        End Property
        Private fAddressType As AddressType
        ''' <summary>
        ''' A plain reference without an association, so AddressType gets no collection of its
        ''' addresses; the stored value is the referenced row's key in column AddressTypeGUID.
        ''' </summary>
        <Persistent("AddressTypeGUID")>
        Public Property AddressType() As AddressType
            Get
                Return fAddressType
            End Get
            Set(ByVal value As AddressType)
                SetPropertyValue("AddressType", fAddressType, value)
            End Set
        End Property
        Private fAddressLine1 As String
        <Size(100)>
        Public Property AddressLine1() As String
            Get
                Return fAddressLine1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AddressLine1", fAddressLine1, value)
            End Set
        End Property
        Private fAddressLine2 As String
        <Size(100)>
        Public Property AddressLine2() As String
            Get
                Return fAddressLine2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AddressLine2", fAddressLine2, value)
            End Set
        End Property
        Private fPostcode As Postcode
        ''' <summary>
        ''' Same pattern as AddressType: stored as the key of the Postcode row in column
        ''' PostcodeGUID, with no back collection declared by this reference.
        ''' </summary>
        <Persistent("PostcodeGUID")>
        Public Property Postcode() As Postcode
            Get
                Return fPostcode
            End Get
            Set(ByVal value As Postcode)
                SetPropertyValue("Postcode", fPostcode, value)
            End Set
        End Property
        Private fPrimaryAddress As Boolean
        ''' <summary>
        ''' This class does not enforce a single primary address per client; any such rule must be
        ''' kept by the code that sets this flag.
        ''' </summary>
        Public Property PrimaryAddress() As Boolean
            Get
                Return fPrimaryAddress
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PrimaryAddress", fPrimaryAddress, value)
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
            AddressGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Built once on first access and then reused by every caller.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AddressGUIDFieldName As String = "AddressGUID"
            Public Const ClientFieldName As String = "Client"
            Public Const AddressTypeFieldName As String = "AddressType"
            Public Const AddressLine1FieldName As String = "AddressLine1"
            Public Const AddressLine2FieldName As String = "AddressLine2"
            Public Const PostcodeFieldName As String = "Postcode"
            Public Const PrimaryAddressFieldName As String = "PrimaryAddress"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property AddressGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressGUIDFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Client's own FieldsClass with this property's nested name as prefix, so a
            ''' criterion on Address can reach a Client field through the reference, for example
            ''' Address.Fields.Client followed by a Client operand.
            ''' </summary>
            Public ReadOnly Property Client() As Global.vellaLix.Data.Client.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Client.FieldsClass(GetNestedName(ClientFieldName))
                End Get
            End Property
            Public ReadOnly Property AddressType() As Global.vellaLix.Data.AddressType.FieldsClass
                Get
                    ' For example, Address.Fields.AddressType.AddressType_ yields an operand for
                    ' the type's text, reached through the AddressType reference and usable in a
                    ' criterion on Address.
                    Return New Global.vellaLix.Data.AddressType.FieldsClass(GetNestedName(AddressTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property AddressLine1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressLine1FieldName))
                End Get
            End Property
            Public ReadOnly Property AddressLine2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressLine2FieldName))
                End Get
            End Property
            Public ReadOnly Property Postcode() As Global.vellaLix.Data.Postcode.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Postcode.FieldsClass(GetNestedName(PostcodeFieldName))
                End Get
            End Property
            Public ReadOnly Property PrimaryAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrimaryAddressFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
