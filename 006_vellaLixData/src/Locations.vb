' Maps one row of the Locations table to an XPO persistent object whose integer key XPO generates,
' plus a helper for naming its fields in typed criteria. Each setter goes through
' SetPropertyValue, so the owning session tracks the change until commit. The Postcode reference
' is stored as a GUID column, and its field set nests under the Postcode entry of FieldsClass. The
' partial class in Locations.2.vb builds its SuburbPostcode display string from that same
' reference. AfterConstruction adds nothing beyond the base call, because the key is assigned only
' when the object is saved.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Locations")>
    Partial Public Class Locations
        Inherits MPBaseObject
        Private fLocationID As Integer
        ''' <summary>
        ''' Key(True) has XPO generate the integer when the object is saved. A new Location
        ''' therefore reads the Integer default of 0 here until its first commit, and code that
        ''' needs the real ID must commit first.
        ''' </summary>
        <Key(True)>
        Public Property LocationID() As Integer
            Get
                Return fLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LocationID", fLocationID, value)
            End Set
        End Property
        Private fLocation As String
        ''' <summary>
        ''' The Size values set the column widths: 100 for the name and address lines, 50 for phone
        ''' and fax, 255 for email, and 10 or 20 for the short codes below. The setters do not
        ''' truncate longer text.
        ''' </summary>
        <Size(100)>
        Public Property Location() As String
            Get
                Return fLocation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Location", fLocation, value)
            End Set
        End Property
        Private fLocationAddressLine1 As String
        <Size(100)>
        Public Property LocationAddressLine1() As String
            Get
                Return fLocationAddressLine1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationAddressLine1", fLocationAddressLine1, value)
            End Set
        End Property
        Private fLocationAddressLine2 As String
        <Size(100)>
        Public Property LocationAddressLine2() As String
            Get
                Return fLocationAddressLine2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationAddressLine2", fLocationAddressLine2, value)
            End Set
        End Property
        Private fPostcode As Postcode
        ''' <summary>
        ''' The reference is stored in the PostcodeGUID column, while code and criteria use the
        ''' property name Postcode. Nothing is allowed here, and SuburbPostcode returns an empty
        ''' string in that case.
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
        Private fLocationPhone As String
        <Size(50)>
        Public Property LocationPhone() As String
            Get
                Return fLocationPhone
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationPhone", fLocationPhone, value)
            End Set
        End Property
        Private fLocationFax As String
        <Size(50)>
        Public Property LocationFax() As String
            Get
                Return fLocationFax
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationFax", fLocationFax, value)
            End Set
        End Property
        Private fLocationEmail As String
        <Size(255)>
        Public Property LocationEmail() As String
            Get
                Return fLocationEmail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationEmail", fLocationEmail, value)
            End Set
        End Property
        Private fLocationTypeCode As String
        ''' <summary>
        ''' The column holds at most ten characters. No list of allowed codes is checked here.
        ''' </summary>
        <Size(10)>
        Public Property LocationTypeCode() As String
            Get
                Return fLocationTypeCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationTypeCode", fLocationTypeCode, value)
            End Set
        End Property
        Private fLocationInactive As Boolean
        ''' <summary>
        ''' This is only a stored flag. A query that should hide inactive locations must filter on
        ''' it itself.
        ''' </summary>
        Public Property LocationInactive() As Boolean
            Get
                Return fLocationInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("LocationInactive", fLocationInactive, value)
            End Set
        End Property
        Private fLocationAbbreviation As String
        <Size(20)>
        Public Property LocationAbbreviation() As String
            Get
                Return fLocationAbbreviation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationAbbreviation", fLocationAbbreviation, value)
            End Set
        End Property
        Private fLocationColour As String
        ''' <summary>
        ''' The colour is kept as free text up to 20 characters, unlike Items, which stores its
        ''' colour as an Integer.
        ''' </summary>
        <Size(20)>
        Public Property LocationColour() As String
            Get
                Return fLocationColour
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LocationColour", fLocationColour, value)
            End Set
        End Property
        Private fSystem As Boolean
        ''' <summary>
        ''' Inside this class the name System resolves to this property. Any reference to the System
        ''' namespace from within the class therefore needs the Global qualifier.
        ''' </summary>
        Public Property System() As Boolean
            Get
                Return fSystem
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("System", fSystem, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' This binds the object to the process-wide default session, not to any session the
            ' caller may hold.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' Only the base call is needed, because the generated key needs no value before
            ' saving. Items, by contrast, assigns its GUID key at this point.
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' This is built on the first read of Fields and shared by all later reads.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides MPBaseObject's Fields, so Locations.Fields returns the subtype with the
        ''' Location operands.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' The parameterless constructor names fields from the root. The string constructor carries
        ''' a path, so that when another class reaches Locations through a reference, its operands
        ''' are named under that path.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant must equal its property name exactly. A mismatch still compiles, but
            ''' it fails only when a criteria built from it is evaluated.
            ''' </summary>
            Public Const LocationIDFieldName As String = "LocationID"
            Public Const LocationFieldName As String = "Location"
            Public Const LocationAddressLine1FieldName As String = "LocationAddressLine1"
            Public Const LocationAddressLine2FieldName As String = "LocationAddressLine2"
            Public Const PostcodeFieldName As String = "Postcode"
            Public Const LocationPhoneFieldName As String = "LocationPhone"
            Public Const LocationFaxFieldName As String = "LocationFax"
            Public Const LocationEmailFieldName As String = "LocationEmail"
            Public Const LocationTypeCodeFieldName As String = "LocationTypeCode"
            Public Const LocationInactiveFieldName As String = "LocationInactive"
            Public Const LocationAbbreviationFieldName As String = "LocationAbbreviation"
            Public Const LocationColourFieldName As String = "LocationColour"
            Public Const SystemFieldName As String = "System"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property LocationID() As OperandProperty
                Get
                    ' A new OperandProperty is built on every read, so results can be kept or
                    ' combined without affecting later reads.
                    Return New OperandProperty(GetNestedName(LocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Location() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationAddressLine1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationAddressLine1FieldName))
                End Get
            End Property
            Public ReadOnly Property LocationAddressLine2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationAddressLine2FieldName))
                End Get
            End Property
            ''' <summary>
            ''' This returns Postcode's own field set, seeded with this class's nested name for
            ''' Postcode. Each member read from it therefore names a dotted path that starts at the
            ''' Postcode reference, letting a criteria on Locations test fields of the linked
            ''' postcode.
            ''' </summary>
            Public ReadOnly Property Postcode() As Global.vellaLix.Data.Postcode.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Postcode.FieldsClass(GetNestedName(PostcodeFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationPhone() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationPhoneFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationFax() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationFaxFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationEmail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationEmailFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationTypeCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationTypeCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationInactive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationInactiveFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationAbbreviation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationAbbreviationFieldName))
                End Get
            End Property
            Public ReadOnly Property LocationColour() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LocationColourFieldName))
                End Get
            End Property
            Public ReadOnly Property System() As OperandProperty
                Get
                    ' This follows the same pattern as the other operands. The property name
                    ' System is used as it stands in the criteria path, with no namespace meaning.
                    Return New OperandProperty(GetNestedName(SystemFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
