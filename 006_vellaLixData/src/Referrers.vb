' Maps each referrer to a row of the Referrers table: names, provider and address details, phone
' and email columns, several identifiers, an inactive flag and a creation time. Every setter
' routes through SetPropertyValue so the session records the change, and AfterConstruction gives a
' new object its key because the database does not generate it. Only Postcode is an object
' reference; the title and referral source are kept as bare GUIDs, and the other part of this
' class resolves the title by lookup. FieldsClass supplies criteria operands for each stored
' property and for the two name aliases.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    <Persistent("Referrers")>
    Partial Public Class Referrers
        Inherits MPBaseObject
        ''' <summary>
        ''' Backing field for the key, filled from the ReferrerGUID column on load and given a new
        ''' value in AfterConstruction for new objects.
        ''' </summary>
        Private fReferrerGUID As Guid
        ''' <summary>
        ''' Key(False) means the application supplies the key; Referral stores this value in its own
        ''' ReferrerGUID column to point at the referrer.
        ''' </summary>
        <Key(False)>
        Public Property ReferrerGUID() As Guid
            Get
                Return fReferrerGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferrerGUID", fReferrerGUID, value)
            End Set
        End Property
        ''' <summary>
        ''' A bare GUID, not a reference, so XPO does not load the title with the referrer;
        ''' ReferrerTitleDescription looks it up in Titles and treats Guid.Empty as no title.
        ''' </summary>
        Private fReferrerTitleGUID As Guid
        Public Property ReferrerTitleGUID() As Guid
            Get
                Return fReferrerTitleGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferrerTitleGUID", fReferrerTitleGUID, value)
            End Set
        End Property
        Private fReferrerFirstName As String
        ''' <summary>
        ''' Size(100) bounds the column; first and last names feed the ReferrerFirstLastName and
        ''' ReferrerLastFirstName aliases.
        ''' </summary>
        <Size(100)>
        Public Property ReferrerFirstName() As String
            Get
                Return fReferrerFirstName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerFirstName", fReferrerFirstName, value)
            End Set
        End Property
        Private fReferrerLastName As String
        <Size(100)>
        Public Property ReferrerLastName() As String
            Get
                Return fReferrerLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerLastName", fReferrerLastName, value)
            End Set
        End Property
        ''' <summary>
        ''' Free text of up to 50 characters; nothing here checks its format.
        ''' </summary>
        Private fReferrerProviderID As String
        <Size(50)>
        Public Property ReferrerProviderID() As String
            Get
                Return fReferrerProviderID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerProviderID", fReferrerProviderID, value)
            End Set
        End Property
        ''' <summary>
        ''' The two address lines, suburb and ReferrerPostcode are separate text columns; nothing in
        ''' this class joins them into one address.
        ''' </summary>
        Private fReferrerAddressLine1 As String
        <Size(100)>
        Public Property ReferrerAddressLine1() As String
            Get
                Return fReferrerAddressLine1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerAddressLine1", fReferrerAddressLine1, value)
            End Set
        End Property
        Private fReferrerAddressLine2 As String
        <Size(100)>
        Public Property ReferrerAddressLine2() As String
            Get
                Return fReferrerAddressLine2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerAddressLine2", fReferrerAddressLine2, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored as the postcode row's key in column ReferrerPostcodeGUID; ReferrerStateRegion
        ''' reads its StateText and returns an empty string when this is Nothing.
        ''' </summary>
        Private fPostcode As Postcode
        <Persistent("ReferrerPostcodeGUID")>
        Public Property Postcode() As Postcode
            Get
                Return fPostcode
            End Get
            Set(ByVal value As Postcode)
                SetPropertyValue("Postcode", fPostcode, value)
            End Set
        End Property
        Private fReferrerSuburb As String
        <Size(100)>
        Public Property ReferrerSuburb() As String
            Get
                Return fReferrerSuburb
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerSuburb", fReferrerSuburb, value)
            End Set
        End Property
        ''' <summary>
        ''' Text postcode kept apart from the Postcode reference; setting one does not change the
        ''' other, so the two can disagree.
        ''' </summary>
        Private fReferrerPostcode As String
        <Size(10)>
        Public Property ReferrerPostcode() As String
            Get
                Return fReferrerPostcode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerPostcode", fReferrerPostcode, value)
            End Set
        End Property
        ''' <summary>
        ''' Phone, fax and email columns are stored as given, with no format checks here; phones and
        ''' fax take 50 characters, email 255.
        ''' </summary>
        Private fReferrerPhone1 As String
        <Size(50)>
        Public Property ReferrerPhone1() As String
            Get
                Return fReferrerPhone1
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerPhone1", fReferrerPhone1, value)
            End Set
        End Property
        Private fReferrerPhone2 As String
        <Size(50)>
        Public Property ReferrerPhone2() As String
            Get
                Return fReferrerPhone2
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerPhone2", fReferrerPhone2, value)
            End Set
        End Property
        Private fReferrerFax As String
        <Size(50)>
        Public Property ReferrerFax() As String
            Get
                Return fReferrerFax
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerFax", fReferrerFax, value)
            End Set
        End Property
        Private fReferrerEmail As String
        <Size(255)>
        Public Property ReferrerEmail() As String
            Get
                Return fReferrerEmail
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerEmail", fReferrerEmail, value)
            End Set
        End Property
        ''' <summary>
        ''' A second 255-character address column, stored independently of ReferrerEmail.
        ''' </summary>
        Private fArgusEmailAddress As String
        <Size(255)>
        Public Property ArgusEmailAddress() As String
            Get
                Return fArgusEmailAddress
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ArgusEmailAddress", fArgusEmailAddress, value)
            End Set
        End Property
        ''' <summary>
        ''' Free text of up to 50 characters, stored as given.
        ''' </summary>
        Private fVelviTiaUserID As String
        <Size(50)>
        Public Property VelviTiaUserID() As String
            Get
                Return fVelviTiaUserID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("VelviTiaUserID", fVelviTiaUserID, value)
            End Set
        End Property
        ''' <summary>
        ''' Nothing in this class hides an inactive referrer; callers must filter on it, for example
        ''' through Fields.ReferrerInactive.
        ''' </summary>
        Private fReferrerInactive As Boolean
        Public Property ReferrerInactive() As Boolean
            Get
                Return fReferrerInactive
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("ReferrerInactive", fReferrerInactive, value)
            End Set
        End Property
        Private fReferrerOrganisation As String
        <Size(100)>
        Public Property ReferrerOrganisation() As String
            Get
                Return fReferrerOrganisation
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerOrganisation", fReferrerOrganisation, value)
            End Set
        End Property
        ''' <summary>
        ''' A bare GUID, not a reference to ReferralSource, so XPO neither loads the source nor
        ''' checks that the key exists; it stays Guid.Empty until set, since AfterConstruction
        ''' leaves it alone.
        ''' </summary>
        Private fReferralSourceGUID As Guid
        Public Property ReferralSourceGUID() As Guid
            Get
                Return fReferralSourceGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferralSourceGUID", fReferralSourceGUID, value)
            End Set
        End Property
        Private fReferralNetUserID As String
        <Size(50)>
        Public Property ReferralNetUserID() As String
            Get
                Return fReferralNetUserID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferralNetUserID", fReferralNetUserID, value)
            End Set
        End Property
        ''' <summary>
        ''' An integer code whose values this class does not interpret; it is 0 on a new object
        ''' until set.
        ''' </summary>
        Private fReferrerSecureMessagingProvider As Integer
        Public Property ReferrerSecureMessagingProvider() As Integer
            Get
                Return fReferrerSecureMessagingProvider
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ReferrerSecureMessagingProvider", fReferrerSecureMessagingProvider, value)
            End Set
        End Property
        ''' <summary>
        ''' ATAPS code and type are each limited to 20 characters.
        ''' </summary>
        Private fReferrerATAPSCode As String
        <Size(20)>
        Public Property ReferrerATAPSCode() As String
            Get
                Return fReferrerATAPSCode
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerATAPSCode", fReferrerATAPSCode, value)
            End Set
        End Property
        Private fReferrerATAPSType As String
        <Size(20)>
        Public Property ReferrerATAPSType() As String
            Get
                Return fReferrerATAPSType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ReferrerATAPSType", fReferrerATAPSType, value)
            End Set
        End Property
        ''' <summary>
        ''' AfterConstruction does not set this, so a new referrer holds DateTime.MinValue until a
        ''' caller assigns it.
        ''' </summary>
        Private fReferrerCreated As DateTime
        Public Property ReferrerCreated() As DateTime
            Get
                Return fReferrerCreated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ReferrerCreated", fReferrerCreated, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO uses this when it loads rows; code creating a referrer inside a unit of work calls
        ''' it too.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        ''' <summary>
        ''' Binds to XPO's default session, so the object is outside any unit of work the caller
        ''' opened.
        ''' </summary>
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ReferrerGUID = Guid.NewGuid()
        End Sub
        ''' <summary>
        ''' Created on the first read of Fields and reused after that.
        ''' </summary>
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Shadows hides the base Fields, so Referrers.Fields returns this class's field set.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Each constant is a property name, not a column name: Postcode maps to column
        ''' ReferrerPostcodeGUID, yet its constant is Postcode.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const ReferrerGUIDFieldName As String = "ReferrerGUID"
            Public Const ReferrerTitleGUIDFieldName As String = "ReferrerTitleGUID"
            Public Const ReferrerFirstNameFieldName As String = "ReferrerFirstName"
            Public Const ReferrerLastNameFieldName As String = "ReferrerLastName"
            Public Const ReferrerProviderIDFieldName As String = "ReferrerProviderID"
            Public Const ReferrerAddressLine1FieldName As String = "ReferrerAddressLine1"
            Public Const ReferrerAddressLine2FieldName As String = "ReferrerAddressLine2"
            Public Const PostcodeFieldName As String = "Postcode"
            Public Const ReferrerSuburbFieldName As String = "ReferrerSuburb"
            Public Const ReferrerPostcodeFieldName As String = "ReferrerPostcode"
            Public Const ReferrerPhone1FieldName As String = "ReferrerPhone1"
            Public Const ReferrerPhone2FieldName As String = "ReferrerPhone2"
            Public Const ReferrerFaxFieldName As String = "ReferrerFax"
            Public Const ReferrerEmailFieldName As String = "ReferrerEmail"
            Public Const ArgusEmailAddressFieldName As String = "ArgusEmailAddress"
            Public Const VelviTiaUserIDFieldName As String = "VelviTiaUserID"
            Public Const ReferrerInactiveFieldName As String = "ReferrerInactive"
            Public Const ReferrerOrganisationFieldName As String = "ReferrerOrganisation"
            Public Const ReferralSourceGUIDFieldName As String = "ReferralSourceGUID"
            Public Const ReferralNetUserIDFieldName As String = "ReferralNetUserID"
            Public Const ReferrerSecureMessagingProviderFieldName As String = "ReferrerSecureMessagingProvider"
            Public Const ReferrerATAPSCodeFieldName As String = "ReferrerATAPSCode"
            Public Const ReferrerATAPSTypeFieldName As String = "ReferrerATAPSType"
            Public Const ReferrerCreatedFieldName As String = "ReferrerCreated"
            ''' <summary>
            ''' These two name the PersistentAlias properties, so criteria on them run through the
            ''' Concat expressions, not through stored columns.
            ''' </summary>
            Public Const ReferrerFirstLastNameFieldName As String = "ReferrerFirstLastName"
            Public Const ReferrerLastFirstNameFieldName As String = "ReferrerLastFirstName"
            Public Sub New()
                MyBase.New()
            End Sub
            ''' <summary>
            ''' Called with a property name when this field set sits under a reference, such as
            ''' Referral.Fields.Referrers, so its paths are built below that name.
            ''' </summary>
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            ''' <summary>
            ''' Each operand property builds a new OperandProperty from the nested name on every
            ''' read.
            ''' </summary>
            Public ReadOnly Property ReferrerGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerTitleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerTitleGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerFirstNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerProviderID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerProviderIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerAddressLine1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerAddressLine1FieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerAddressLine2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerAddressLine2FieldName))
                End Get
            End Property
            ''' <summary>
            ''' Returns Postcode's own field set under the name Postcode, so criteria can reach
            ''' postcode properties through the reference.
            ''' </summary>
            Public ReadOnly Property Postcode() As Global.vellaLix.Data.Postcode.FieldsClass
                Get
                    Return New Global.vellaLix.Data.Postcode.FieldsClass(GetNestedName(PostcodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerSuburb() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerSuburbFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerPostcode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerPostcodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerPhone1() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerPhone1FieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerPhone2() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerPhone2FieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerFax() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerFaxFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerEmail() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerEmailFieldName))
                End Get
            End Property
            Public ReadOnly Property ArgusEmailAddress() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ArgusEmailAddressFieldName))
                End Get
            End Property
            Public ReadOnly Property VelviTiaUserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(VelviTiaUserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerInactive() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerInactiveFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerOrganisation() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerOrganisationFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Only a plain operand, because ReferralSourceGUID is a GUID column and not a
            ''' reference, so no nested ReferralSource field set is offered.
            ''' </summary>
            Public ReadOnly Property ReferralSourceGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralSourceGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralNetUserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralNetUserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerSecureMessagingProvider() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerSecureMessagingProviderFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerATAPSCode() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerATAPSCodeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerATAPSType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerATAPSTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerCreated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerCreatedFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Operand on the alias; filtering or sorting by it makes XPO compute the concatenation
            ''' in the query.
            ''' </summary>
            Public ReadOnly Property ReferrerFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerFirstLastNameFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferrerLastFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferrerLastFirstNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
