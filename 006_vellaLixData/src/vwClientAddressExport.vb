' Maps the vwClientAddressExport database view onto an XPO class with one row per client address,
' carrying the client's name parts, the address type and the address lines. The properties follow
' one pattern: a backing field, an optional Size limit and a setter that routes through
' SetPropertyValue under the property's own name. GetData is the entry point for exports. It turns
' the caller's filter text into criteria with ViewData.Where and hands that result and this type
' to ViewData.DataView. FieldsClass repeats every column name as a constant and as an
' OperandProperty, so criteria can be built without typing names by hand.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Clients with each of their addresses, for address exports.
    ''' </summary>
    <Persistent("vwClientAddressExport")>
    Partial Public Class vwClientAddressExport
        Inherits MPBaseObject
        ''' <summary>
        ''' The row key. Key(False) disables key generation, so XPO identifies each row by the
        ''' address GUID the view returns.
        ''' </summary>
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
        ''' <summary>
        ''' Not a key, so the same client GUID repeats on every row: a client with a home and a
        ''' postal address yields two rows that share this value and differ in AddressGUID.
        ''' </summary>
        Private fClientGUID As Guid
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fTitle As String
        ''' <summary>
        ''' Size(50) declares the column length XPO assumes for this string. The first and last
        ''' names below declare 100.
        ''' </summary>
        <Size(50)>
        Public Property Title() As String
            Get
                Return fTitle
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Title", fTitle, value)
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
        ''' The address type comes both as a GUID and, in AddressType, as its text, so exports can
        ''' filter on the stable ID and print the readable name.
        ''' </summary>
        Private fAddressTypeGUID As Guid
        Public Property AddressTypeGUID() As Guid
            Get
                Return fAddressTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AddressTypeGUID", fAddressTypeGUID, value)
            End Set
        End Property
        Private fAddressType As String
        <Size(50)>
        Public Property AddressType() As String
            Get
                Return fAddressType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("AddressType", fAddressType, value)
            End Set
        End Property
        ''' <summary>
        ''' AddressLine1 and AddressLine2 are separate columns. Exports joining them into one line
        ''' must handle an empty or null second line.
        ''' </summary>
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
        Private fSuburb As String
        <Size(100)>
        Public Property Suburb() As String
            Get
                Return fSuburb
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Suburb", fSuburb, value)
            End Set
        End Property
        Private fState As String
        <Size(50)>
        Public Property State() As String
            Get
                Return fState
            End Get
            Set(ByVal value As String)
                SetPropertyValue("State", fState, value)
            End Set
        End Property
        ''' <summary>
        ''' Held as a string of up to 10 characters, not a number, so postcodes with leading zeros
        ''' or letters keep their exact form.
        ''' </summary>
        Private fPostcode As String
        <Size(10)>
        Public Property Postcode() As String
            Get
                Return fPostcode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Postcode", fPostcode, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' The parameterless constructor attaches the object to XPO's shared
        ''' Session.DefaultSession. Objects needed in another session come from the Session
        ''' overload.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        ''' <summary>
        ''' XPO runs AfterConstruction only when an object is newly created, never when a row is
        ''' loaded. Here it only calls the base.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The rows, filtered by the caller's filter (a condition on the view's columns, or empty).
        ''' </summary>
        Public Shared Function GetData(ByVal filter As String) As XPDataView
            ' The filter text goes through ViewData.Where first, and the criteria it returns is
            ' passed with this type to ViewData.DataView. The result is an XPDataView, which holds
            ' rows of values rather than vwClientAddressExport objects.
            Return ViewData.DataView(GetType(vwClientAddressExport), ViewData.Where(filter))
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                ' Created on first use and kept in the shared field, so all callers share one
                ' FieldsClass instance. Shadows replaces the base class's Fields for this type.
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Keep each constant equal to its property name. The setters above and any criteria text
        ''' refer to columns by these same strings.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const AddressGUIDFieldName As String = "AddressGUID"
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const TitleFieldName As String = "Title"
            Public Const FirstNameFieldName As String = "FirstName"
            Public Const LastNameFieldName As String = "LastName"
            Public Const AddressTypeGUIDFieldName As String = "AddressTypeGUID"
            Public Const AddressTypeFieldName As String = "AddressType"
            Public Const AddressLine1FieldName As String = "AddressLine1"
            Public Const AddressLine2FieldName As String = "AddressLine2"
            Public Const SuburbFieldName As String = "Suburb"
            Public Const StateFieldName As String = "State"
            Public Const PostcodeFieldName As String = "Postcode"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' The string overload passes a property name to the base FieldsClass; the operands
            ''' below get their names through GetNestedName.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each operand property builds a new OperandProperty on every read, so the returned
            ''' objects are not shared between criteria.
            ''' </summary>
            Public ReadOnly Property AddressGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Title() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TitleFieldName))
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
            Public ReadOnly Property AddressTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AddressType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressTypeFieldName))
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
            Public ReadOnly Property Suburb() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SuburbFieldName))
                End Get
            End Property
            Public ReadOnly Property State() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(StateFieldName))
                End Get
            End Property
            Public ReadOnly Property Postcode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PostcodeFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
