' Maps one row of the Client table to an XPO persistent object: a Guid key, names, birth date,
' Medicare, DVA and health-fund details, reminder and status flags, lock and audit stamps, and
' nine associated collections that load on demand. AfterConstruction gives each new object a fresh
' key. The partial class in Client.2.vb reads these properties to build display names, phone and
' address text, age and appointment counts. It also queries Task and GeneralLedger rows by
' ClientGUID. The shared Fields property exposes FieldsClass, whose operands name each column,
' each collection and the two name aliases for building criteria.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' One client (patient) of the practice. Address, Phone, Email, Referral, ClientHealthIdentifier and ClientAccess rows hang off it through associations.
    ''' </summary>
    <Persistent("Client")>
    Partial Public Class Client
        Inherits MPBaseObject
        Private fClientGUID As Guid
        ''' <summary>
        ''' XPO does not generate this key; AfterConstruction assigns it. The other partial matches
        ''' this value against [Client.ClientGUID] to count incomplete tasks and to sum invoices, so
        ''' those rows reach this client only through this Guid.
        ''' </summary>
        <Key(False)>
        Public Property ClientGUID() As Guid
            Get
                Return fClientGUID
            End Get
            Set(ByVal value As Guid)
                ' Every setter in this class follows this pattern. The field is passed by
                ' reference, and XPO assigns it and raises the change notice under the given name.
                ' That name must match both the property name and its FieldsClass constant.
                SetPropertyValue("ClientGUID", fClientGUID, value)
            End Set
        End Property
        Private fFriendlyClientID As String
        ''' <summary>
        ''' Size caps the column at 50 characters where XPO creates the schema. String properties
        ''' without a Size attribute get XPO's default string length instead.
        ''' </summary>
        <Size(50)>
        Public Property FriendlyClientID() As String
            Get
                Return fFriendlyClientID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("FriendlyClientID", fFriendlyClientID, value)
            End Set
        End Property
        Private fClientTitleGUID As Guid
        ''' <summary>
        ''' This property, and the other Guid properties below except the key, are plain Guid
        ''' columns rather than XPO references. Nothing is loaded through them, and each stays
        ''' Guid.Empty until it is set.
        ''' </summary>
        Public Property ClientTitleGUID() As Guid
            Get
                Return fClientTitleGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ClientTitleGUID", fClientTitleGUID, value)
            End Set
        End Property
        Private fFirstName As String
        ''' <summary>
        ''' JoinNames in the other partial skips an empty part and adds no separator. With FirstName
        ''' empty, ClientFirstLastName returns just LastName, or "" when both names are missing.
        ''' </summary>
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
        ''' <summary>
        ''' ClientLastFirstName puts this first with ", " between the parts: last name L and first
        ''' name F give "L, F", and an empty F gives just "L".
        ''' </summary>
        <Size(100)>
        Public Property LastName() As String
            Get
                Return fLastName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("LastName", fLastName, value)
            End Set
        End Property
        Private fPreferredName As String
        ''' <summary>
        ''' FullName puts this in quotes between the first and last names only when it is non-empty
        ''' and differs from FirstName. First name F, preferred name P and last name L give F "P" L.
        ''' A preferred name equal to F gives plain F L.
        ''' </summary>
        <Size(100)>
        Public Property PreferredName() As String
            Get
                Return fPreferredName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("PreferredName", fPreferredName, value)
            End Set
        End Property
        Private fDateOfBirth As DateTime
        ''' <summary>
        ''' An unset value stays DateTime.MinValue, which ClientAge reads as no birth date and
        ''' reports as 0. Otherwise ClientAge subtracts the years and takes one off while this
        ''' year's birthday is still ahead. The day before a 30th birthday, 30 less 1 gives 29.
        ''' </summary>
        Public Property DateOfBirth() As DateTime
            Get
                Return fDateOfBirth
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("DateOfBirth", fDateOfBirth, value)
            End Set
        End Property
        Private fGender As String
        ''' <summary>
        ''' Limited to 10 characters in the schema; this class applies no other check to the value.
        ''' </summary>
        <Size(10)>
        Public Property Gender() As String
            Get
                Return fGender
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Gender", fGender, value)
            End Set
        End Property
        Private fClientEntryTypeID As Integer
        ''' <summary>
        ''' This property and the other Integer properties below hold 0 until set; this class
        ''' attaches no lookup or meaning to them.
        ''' </summary>
        Public Property ClientEntryTypeID() As Integer
            Get
                Return fClientEntryTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientEntryTypeID", fClientEntryTypeID, value)
            End Set
        End Property
        Private fClientPractitionerID As Integer
        Public Property ClientPractitionerID() As Integer
            Get
                Return fClientPractitionerID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientPractitionerID", fClientPractitionerID, value)
            End Set
        End Property
        Private fClientLocationID As Integer
        Public Property ClientLocationID() As Integer
            Get
                Return fClientLocationID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientLocationID", fClientLocationID, value)
            End Set
        End Property
        Private fMedicareNo As String
        ''' <summary>
        ''' Capped at 20 characters; the value is stored as text, so any leading zeros are kept.
        ''' </summary>
        <Size(20)>
        Public Property MedicareNo() As String
            Get
                Return fMedicareNo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MedicareNo", fMedicareNo, value)
            End Set
        End Property
        Private fMedicareReferenceNumber As Integer
        ''' <summary>
        ''' An Integer column that reads 0 when unset, so 0 cannot be told apart from a missing
        ''' value.
        ''' </summary>
        Public Property MedicareReferenceNumber() As Integer
            Get
                Return fMedicareReferenceNumber
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("MedicareReferenceNumber", fMedicareReferenceNumber, value)
            End Set
        End Property
        Private fMedicareExpiry As String
        ''' <summary>
        ''' Kept as text rather than DateTime, and without a Size attribute, so it gets XPO's
        ''' default string length. Any date comparison must parse it first.
        ''' </summary>
        Public Property MedicareExpiry() As String
            Get
                Return fMedicareExpiry
            End Get
            Set(ByVal value As String)
                SetPropertyValue("MedicareExpiry", fMedicareExpiry, value)
            End Set
        End Property
        Private fMedicareDetailsLastVerifiedDate As DateTime
        ''' <summary>
        ''' Reads DateTime.MinValue until a verification date is set; nothing here updates it when
        ''' the Medicare fields change.
        ''' </summary>
        Public Property MedicareDetailsLastVerifiedDate() As DateTime
            Get
                Return fMedicareDetailsLastVerifiedDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("MedicareDetailsLastVerifiedDate", fMedicareDetailsLastVerifiedDate, value)
            End Set
        End Property
        Private fDVANumber As String
        ''' <summary>
        ''' Capped at 20 characters, the same limit as MedicareNo.
        ''' </summary>
        <Size(20)>
        Public Property DVANumber() As String
            Get
                Return fDVANumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DVANumber", fDVANumber, value)
            End Set
        End Property
        Private fDVACardType As String
        ''' <summary>
        ''' A 20-character column. DVACardTypeExpanded further down is a separate 50-character
        ''' column, and nothing here keeps the two in step.
        ''' </summary>
        <Size(20)>
        Public Property DVACardType() As String
            Get
                Return fDVACardType
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DVACardType", fDVACardType, value)
            End Set
        End Property
        Private fBasicDVAS As Boolean
        ''' <summary>
        ''' A plain flag saved on its own; nothing in this class ties it to the other DVA fields.
        ''' </summary>
        Public Property BasicDVAS() As Boolean
            Get
                Return fBasicDVAS
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("BasicDVAS", fBasicDVAS, value)
            End Set
        End Property
        Private fHealthFundGUID As Guid
        Public Property HealthFundGUID() As Guid
            Get
                Return fHealthFundGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("HealthFundGUID", fHealthFundGUID, value)
            End Set
        End Property
        Private fHealthFundMemberID As String
        ''' <summary>
        ''' Capped at 50 characters and stored apart from HealthFundGUID; this class does not check
        ''' that both are set together.
        ''' </summary>
        <Size(50)>
        Public Property HealthFundMemberID() As String
            Get
                Return fHealthFundMemberID
            End Get
            Set(ByVal value As String)
                SetPropertyValue("HealthFundMemberID", fHealthFundMemberID, value)
            End Set
        End Property
        Private fBenefitTypeGUID As Guid
        Public Property BenefitTypeGUID() As Guid
            Get
                Return fBenefitTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("BenefitTypeGUID", fBenefitTypeGUID, value)
            End Set
        End Property
        Private fEthnicityGUID As Guid
        Public Property EthnicityGUID() As Guid
            Get
                Return fEthnicityGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("EthnicityGUID", fEthnicityGUID, value)
            End Set
        End Property
        Private fOccupationGUID As Guid
        Public Property OccupationGUID() As Guid
            Get
                Return fOccupationGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("OccupationGUID", fOccupationGUID, value)
            End Set
        End Property
        Private fOccupationDetails As String
        ''' <summary>
        ''' Free text of up to 100 characters, stored beside OccupationGUID with no link enforced
        ''' between them.
        ''' </summary>
        <Size(100)>
        Public Property OccupationDetails() As String
            Get
                Return fOccupationDetails
            End Get
            Set(ByVal value As String)
                SetPropertyValue("OccupationDetails", fOccupationDetails, value)
            End Set
        End Property
        Private fMaritalStatusGUID As Guid
        Public Property MaritalStatusGUID() As Guid
            Get
                Return fMaritalStatusGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("MaritalStatusGUID", fMaritalStatusGUID, value)
            End Set
        End Property
        Private fReferralSourceGUID As Guid
        Public Property ReferralSourceGUID() As Guid
            Get
                Return fReferralSourceGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferralSourceGUID", fReferralSourceGUID, value)
            End Set
        End Property
        Private fPreferredPaymentTypeGUID As Guid
        Public Property PreferredPaymentTypeGUID() As Guid
            Get
                Return fPreferredPaymentTypeGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PreferredPaymentTypeGUID", fPreferredPaymentTypeGUID, value)
            End Set
        End Property
        Private fThirdPartyBillableGUID As Guid
        Public Property ThirdPartyBillableGUID() As Guid
            Get
                Return fThirdPartyBillableGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ThirdPartyBillableGUID", fThirdPartyBillableGUID, value)
            End Set
        End Property
        Private fReferredByClient As Guid
        ''' <summary>
        ''' Named without the GUID suffix but stored as a Guid like the others; its FieldsClass
        ''' constant and operand use the same name.
        ''' </summary>
        Public Property ReferredByClient() As Guid
            Get
                Return fReferredByClient
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("ReferredByClient", fReferredByClient, value)
            End Set
        End Property
        Private fPatientClientGUID As Guid
        ''' <summary>
        ''' Another plain Guid column, Guid.Empty until set; no association or lookup is declared
        ''' for it here.
        ''' </summary>
        Public Property PatientClientGUID() As Guid
            Get
                Return fPatientClientGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PatientClientGUID", fPatientClientGUID, value)
            End Set
        End Property
        Private fNotes As String
        ''' <summary>
        ''' SizeAttribute.Unlimited maps to the database's unbounded text type, so the schema puts
        ''' no length cap on this column.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property Notes() As String
            Get
                Return fNotes
            End Get
            Set(ByVal value As String)
                SetPropertyValue("Notes", fNotes, value)
            End Set
        End Property
        Private fRedFlag As Boolean
        ''' <summary>
        ''' A flag stored apart from RedFlagNote; this class neither requires a note when the flag
        ''' is set nor clears the note when it is cleared.
        ''' </summary>
        Public Property RedFlag() As Boolean
            Get
                Return fRedFlag
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("RedFlag", fRedFlag, value)
            End Set
        End Property
        Private fRedFlagNote As String
        ''' <summary>
        ''' Unbounded text like Notes.
        ''' </summary>
        <Size(SizeAttribute.Unlimited)>
        Public Property RedFlagNote() As String
            Get
                Return fRedFlagNote
            End Get
            Set(ByVal value As String)
                SetPropertyValue("RedFlagNote", fRedFlagNote, value)
            End Set
        End Property
        Private fMailingList As Boolean
        ''' <summary>
        ''' These flags and the three reminder flags after them are separate columns. Any
        ''' combination can be saved, because nothing here enforces a single reminder channel.
        ''' </summary>
        Public Property MailingList() As Boolean
            Get
                Return fMailingList
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("MailingList", fMailingList, value)
            End Set
        End Property
        Private fSMS_Reminder As Boolean
        Public Property SMS_Reminder() As Boolean
            Get
                Return fSMS_Reminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("SMS_Reminder", fSMS_Reminder, value)
            End Set
        End Property
        Private fEmail_Reminder As Boolean
        Public Property Email_Reminder() As Boolean
            Get
                Return fEmail_Reminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Email_Reminder", fEmail_Reminder, value)
            End Set
        End Property
        Private fPhone_Reminder As Boolean
        Public Property Phone_Reminder() As Boolean
            Get
                Return fPhone_Reminder
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Phone_Reminder", fPhone_Reminder, value)
            End Set
        End Property
        Private fPrivacyFormSigned As Boolean
        ''' <summary>
        ''' A plain flag with no date stored beside it in this class.
        ''' </summary>
        Public Property PrivacyFormSigned() As Boolean
            Get
                Return fPrivacyFormSigned
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PrivacyFormSigned", fPrivacyFormSigned, value)
            End Set
        End Property
        Private fArchived As Boolean
        ''' <summary>
        ''' The row stays in the table when this is set; nothing in this class filters on it or
        ''' removes associated rows.
        ''' </summary>
        Public Property Archived() As Boolean
            Get
                Return fArchived
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Archived", fArchived, value)
            End Set
        End Property
        Private fSLK As String
        ''' <summary>
        ''' Capped at 20 characters; this class neither builds nor checks the value.
        ''' </summary>
        <Size(20)>
        Public Property SLK() As String
            Get
                Return fSLK
            End Get
            Set(ByVal value As String)
                SetPropertyValue("SLK", fSLK, value)
            End Set
        End Property
        Private fLocked As Boolean
        ''' <summary>
        ''' Locked, LockedByUserID and LockedDateTime are saved as separate columns. Nothing in this
        ''' class sets them together or clears the user and time when Locked goes False.
        ''' </summary>
        Public Property Locked() As Boolean
            Get
                Return fLocked
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Locked", fLocked, value)
            End Set
        End Property
        Private fLockedByUserID As Integer
        ''' <summary>
        ''' Holds 0 until set, like the other Integer columns.
        ''' </summary>
        Public Property LockedByUserID() As Integer
            Get
                Return fLockedByUserID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("LockedByUserID", fLockedByUserID, value)
            End Set
        End Property
        Private fLockedDateTime As DateTime
        ''' <summary>
        ''' Reads DateTime.MinValue until set.
        ''' </summary>
        Public Property LockedDateTime() As DateTime
            Get
                Return fLockedDateTime
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("LockedDateTime", fLockedDateTime, value)
            End Set
        End Property
        Private fClientCreated As DateTime
        ''' <summary>
        ''' This and the three audit properties after it are ordinary settable columns. Nothing in
        ''' this class fills them when a row is created or saved, unlike ClientGUID, which
        ''' AfterConstruction sets.
        ''' </summary>
        Public Property ClientCreated() As DateTime
            Get
                Return fClientCreated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ClientCreated", fClientCreated, value)
            End Set
        End Property
        Private fClientCreatedBy As Integer
        ''' <summary>
        ''' An Integer column that reads 0 until set.
        ''' </summary>
        Public Property ClientCreatedBy() As Integer
            Get
                Return fClientCreatedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientCreatedBy", fClientCreatedBy, value)
            End Set
        End Property
        Private fClientLastUpdated As DateTime
        Public Property ClientLastUpdated() As DateTime
            Get
                Return fClientLastUpdated
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("ClientLastUpdated", fClientLastUpdated, value)
            End Set
        End Property
        Private fClientLastUpdatedBy As Integer
        Public Property ClientLastUpdatedBy() As Integer
            Get
                Return fClientLastUpdatedBy
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("ClientLastUpdatedBy", fClientLastUpdatedBy, value)
            End Set
        End Property
        Private fDeceased As Boolean
        ''' <summary>
        ''' A plain flag; this class does not change reminders, Archived or any other field when it
        ''' is set.
        ''' </summary>
        Public Property Deceased() As Boolean
            Get
                Return fDeceased
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("Deceased", fDeceased, value)
            End Set
        End Property
        Private fNDISNumber As String
        ''' <summary>
        ''' Capped at 50 characters.
        ''' </summary>
        <Size(50)>
        Public Property NDISNumber() As String
            Get
                Return fNDISNumber
            End Get
            Set(ByVal value As String)
                SetPropertyValue("NDISNumber", fNDISNumber, value)
            End Set
        End Property
        Private fDVACardTypeExpanded As String
        <Size(50)>
        Public Property DVACardTypeExpanded() As String
            Get
                Return fDVACardTypeExpanded
            End Get
            Set(ByVal value As String)
                SetPropertyValue("DVACardTypeExpanded", fDVACardTypeExpanded, value)
            End Set
        End Property
        Private fPreferredPaymentType As Guid
        ''' <summary>
        ''' A Guid column separate from PreferredPaymentTypeGUID. Each has its own FieldsClass
        ''' constant and operand and is saved independently.
        ''' </summary>
        Public Property PreferredPaymentType() As Guid
            Get
                Return fPreferredPaymentType
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("PreferredPaymentType", fPreferredPaymentType, value)
            End Set
        End Property
        ''' <summary>
        ''' XPO pairs this collection with the reference property on Address that carries the same
        ''' association name, so the name must match on both sides. GetCollection loads the rows on
        ''' first access. HomeAddress in the other partial takes the address with PrimaryAddress
        ''' set, else the first, else Nothing.
        ''' </summary>
        <Association("Client-Addresses")>
        Public ReadOnly Property Addresses() As XPCollection(Of Address)
            Get
                Return GetCollection(Of Address)("Addresses")
            End Get
        End Property
        ''' <summary>
        ''' MobilePhoneNumbers, PhoneNumbers and PrimaryPhone all skip phones with an empty PhoneNo.
        ''' The last two sort by PrimaryPhone in descending order, so a phone flagged primary comes
        ''' first. With no primary flag, the collection's own order decides.
        ''' </summary>
        <Association("Client-Phones")>
        Public ReadOnly Property Phones() As XPCollection(Of Phone)
            Get
                Return GetCollection(Of Phone)("Phones")
            End Get
        End Property
        ''' <summary>
        ''' Attended in the other partial keeps appointments that are not cancelled and are dated up
        ''' to today. FirstAppointmentDate drops only cancelled ones, so it can return a future
        ''' date, or Date.MinValue when none remain.
        ''' </summary>
        <Association("Client-Appointments")>
        Public ReadOnly Property Appointments() As XPCollection(Of Appointments)
            Get
                Return GetCollection(Of Appointments)("Appointments")
            End Get
        End Property
        ''' <summary>
        ''' IncompleteTaskCount does not read this collection. It runs Session.Evaluate with Count()
        ''' over Task rows whose Client.ClientGUID equals this key and whose Completed is False, so
        ''' the result comes from the session query, not from objects already loaded here.
        ''' </summary>
        <Association("Client-Task")>
        Public ReadOnly Property Task() As XPCollection(Of Task)
            Get
                Return GetCollection(Of Task)("Task")
            End Get
        End Property
        ''' <summary>
        ''' Like the other associated collections, this loads through GetCollection on first access
        ''' under the name passed in, which must equal the property name and SegmentsFieldName.
        ''' </summary>
        <Association("Client-Segments")>
        Public ReadOnly Property Segments() As XPCollection(Of ClientSegment)
            Get
                Return GetCollection(Of ClientSegment)("Segments")
            End Get
        End Property
        <Association("Client-Emails")>
        Public ReadOnly Property Emails() As XPCollection(Of Email)
            Get
                Return GetCollection(Of Email)("Emails")
            End Get
        End Property
        ''' <summary>
        ''' The association name must match the one declared on Referral's side for XPO to link the
        ''' two.
        ''' </summary>
        <Association("Client-Referrals")>
        Public ReadOnly Property Referrals() As XPCollection(Of Referral)
            Get
                Return GetCollection(Of Referral)("Referrals")
            End Get
        End Property
        <Association("Client-ClientHealthIdentifier")>
        Public ReadOnly Property ClientHealthIdentifier() As XPCollection(Of ClientHealthIdentifier)
            Get
                Return GetCollection(Of ClientHealthIdentifier)("ClientHealthIdentifier")
            End Get
        End Property
        ''' <summary>
        ''' Loaded on demand like the collections above; this class reads none of these rows itself.
        ''' </summary>
        <Association("Client-ClientAccess")>
        Public ReadOnly Property ClientAccess() As XPCollection(Of ClientAccess)
            Get
                Return GetCollection(Of ClientAccess)("ClientAccess")
            End Get
        End Property
        Public Sub New(ByVal session As Session)
            ' The usual XPO constructor; the object belongs to the session passed in, and so do
            ' the collections it loads.
            MyBase.New(session)
        End Sub
        Public Sub New()
            ' Ties the object to XPO's default session rather than to a session the caller chose.
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            ' The base call runs before the key is assigned, so any setup the base class does
            ' happens first.
            MyBase.AfterConstruction()
            ' AfterConstruction runs only for new objects, so a loaded row keeps its stored key.
            ClientGUID = Guid.NewGuid()
        End Sub
        Private Shared _Fields As FieldsClass
        ''' <summary>
        ''' Built on first read and reused after that. Shadows hides the base Fields so that
        ''' Client.Fields returns this FieldsClass with the client operands.
        ''' </summary>
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        ''' <summary>
        ''' Extends the base fields class. Shadows keeps Client.FieldsClass separate from the base
        ''' type of the same name.
        ''' </summary>
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            ''' <summary>
            ''' Each constant repeats the string passed to SetPropertyValue or GetCollection for its
            ''' property. Renaming a property means changing its constant as well, or the operands
            ''' below will name a member that no longer exists.
            ''' </summary>
            Public Const ClientGUIDFieldName As String = "ClientGUID"
            Public Const FriendlyClientIDFieldName As String = "FriendlyClientID"
            Public Const ClientTitleGUIDFieldName As String = "ClientTitleGUID"
            Public Const FirstNameFieldName As String = "FirstName"
            Public Const LastNameFieldName As String = "LastName"
            Public Const PreferredNameFieldName As String = "PreferredName"
            Public Const DateOfBirthFieldName As String = "DateOfBirth"
            Public Const GenderFieldName As String = "Gender"
            Public Const ClientEntryTypeIDFieldName As String = "ClientEntryTypeID"
            Public Const ClientPractitionerIDFieldName As String = "ClientPractitionerID"
            Public Const ClientLocationIDFieldName As String = "ClientLocationID"
            Public Const MedicareNoFieldName As String = "MedicareNo"
            Public Const MedicareReferenceNumberFieldName As String = "MedicareReferenceNumber"
            Public Const MedicareExpiryFieldName As String = "MedicareExpiry"
            Public Const MedicareDetailsLastVerifiedDateFieldName As String = "MedicareDetailsLastVerifiedDate"
            Public Const DVANumberFieldName As String = "DVANumber"
            Public Const DVACardTypeFieldName As String = "DVACardType"
            Public Const BasicDVASFieldName As String = "BasicDVAS"
            Public Const HealthFundGUIDFieldName As String = "HealthFundGUID"
            Public Const HealthFundMemberIDFieldName As String = "HealthFundMemberID"
            Public Const BenefitTypeGUIDFieldName As String = "BenefitTypeGUID"
            Public Const EthnicityGUIDFieldName As String = "EthnicityGUID"
            Public Const OccupationGUIDFieldName As String = "OccupationGUID"
            Public Const OccupationDetailsFieldName As String = "OccupationDetails"
            Public Const MaritalStatusGUIDFieldName As String = "MaritalStatusGUID"
            Public Const ReferralSourceGUIDFieldName As String = "ReferralSourceGUID"
            Public Const PreferredPaymentTypeGUIDFieldName As String = "PreferredPaymentTypeGUID"
            Public Const ThirdPartyBillableGUIDFieldName As String = "ThirdPartyBillableGUID"
            Public Const ReferredByClientFieldName As String = "ReferredByClient"
            Public Const PatientClientGUIDFieldName As String = "PatientClientGUID"
            ''' <summary>
            ''' Criteria on this operand target an unbounded text column.
            ''' </summary>
            Public Const NotesFieldName As String = "Notes"
            Public Const RedFlagFieldName As String = "RedFlag"
            Public Const RedFlagNoteFieldName As String = "RedFlagNote"
            Public Const MailingListFieldName As String = "MailingList"
            Public Const SMS_ReminderFieldName As String = "SMS_Reminder"
            Public Const Email_ReminderFieldName As String = "Email_Reminder"
            Public Const Phone_ReminderFieldName As String = "Phone_Reminder"
            Public Const PrivacyFormSignedFieldName As String = "PrivacyFormSigned"
            Public Const ArchivedFieldName As String = "Archived"
            Public Const SLKFieldName As String = "SLK"
            Public Const LockedFieldName As String = "Locked"
            Public Const LockedByUserIDFieldName As String = "LockedByUserID"
            Public Const LockedDateTimeFieldName As String = "LockedDateTime"
            Public Const ClientCreatedFieldName As String = "ClientCreated"
            Public Const ClientCreatedByFieldName As String = "ClientCreatedBy"
            Public Const ClientLastUpdatedFieldName As String = "ClientLastUpdated"
            Public Const ClientLastUpdatedByFieldName As String = "ClientLastUpdatedBy"
            Public Const DeceasedFieldName As String = "Deceased"
            Public Const NDISNumberFieldName As String = "NDISNumber"
            Public Const DVACardTypeExpandedFieldName As String = "DVACardTypeExpanded"
            Public Const PreferredPaymentTypeFieldName As String = "PreferredPaymentType"
            ''' <summary>
            ''' These constants equal the names passed to GetCollection, so an operand built from
            ''' them names the associated collection rather than a column.
            ''' </summary>
            Public Const AddressesFieldName As String = "Addresses"
            Public Const PhonesFieldName As String = "Phones"
            Public Const AppointmentsFieldName As String = "Appointments"
            Public Const TaskFieldName As String = "Task"
            Public Const SegmentsFieldName As String = "Segments"
            Public Const EmailsFieldName As String = "Emails"
            Public Const ReferralsFieldName As String = "Referrals"
            Public Const ClientHealthIdentifierFieldName As String = "ClientHealthIdentifier"
            Public Const ClientAccessFieldName As String = "ClientAccess"
            ''' <summary>
            ''' These two name the PersistentAlias properties in Client.2.vb. An operand built from
            ''' them resolves to the alias's Concat expression, so criteria and sorting on it run
            ''' against the stored name columns.
            ''' </summary>
            Public Const ClientFirstLastNameFieldName As String = "ClientFirstLastName"
            Public Const ClientLastFirstNameFieldName As String = "ClientLastFirstName"
            ''' <summary>
            ''' Builds operands with no parent path.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                ' Passes the property name to the base fields class. GetNestedName, inherited from
                ' it, uses that name together with each constant to form the operand name.
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property ClientGUID() As OperandProperty
                Get
                    ' Each property below builds a new OperandProperty on every read, named by
                    ' GetNestedName from its constant. None of them caches the operand.
                    Return New OperandProperty(GetNestedName(ClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property FriendlyClientID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(FriendlyClientIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientTitleGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientTitleGUIDFieldName))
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
            Public ReadOnly Property PreferredName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PreferredNameFieldName))
                End Get
            End Property
            Public ReadOnly Property DateOfBirth() As OperandProperty
                Get
                    ' Comparisons on this operand run against the stored DateTime. Rows with no
                    ' birth date hold DateTime.MinValue rather than a null value.
                    Return New OperandProperty(GetNestedName(DateOfBirthFieldName))
                End Get
            End Property
            Public ReadOnly Property Gender() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GenderFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientEntryTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientEntryTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientPractitionerID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientPractitionerIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientLocationID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientLocationIDFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicareNo() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicareNoFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicareReferenceNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicareReferenceNumberFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicareExpiry() As OperandProperty
                Get
                    ' This operand compares text, because MedicareExpiry is stored as a string and
                    ' not as a date.
                    Return New OperandProperty(GetNestedName(MedicareExpiryFieldName))
                End Get
            End Property
            Public ReadOnly Property MedicareDetailsLastVerifiedDate() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MedicareDetailsLastVerifiedDateFieldName))
                End Get
            End Property
            Public ReadOnly Property DVANumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DVANumberFieldName))
                End Get
            End Property
            Public ReadOnly Property DVACardType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DVACardTypeFieldName))
                End Get
            End Property
            Public ReadOnly Property BasicDVAS() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BasicDVASFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthFundGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property HealthFundMemberID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(HealthFundMemberIDFieldName))
                End Get
            End Property
            Public ReadOnly Property BenefitTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(BenefitTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property EthnicityGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EthnicityGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property OccupationGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OccupationGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property OccupationDetails() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(OccupationDetailsFieldName))
                End Get
            End Property
            Public ReadOnly Property MaritalStatusGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MaritalStatusGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferralSourceGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralSourceGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property PreferredPaymentTypeGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PreferredPaymentTypeGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ThirdPartyBillableGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ThirdPartyBillableGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property ReferredByClient() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferredByClientFieldName))
                End Get
            End Property
            Public ReadOnly Property PatientClientGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PatientClientGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property Notes() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NotesFieldName))
                End Get
            End Property
            Public ReadOnly Property RedFlag() As OperandProperty
                Get
                    ' Like every operand here, this only names the column; the comparison value
                    ' comes from the criteria that use it.
                    Return New OperandProperty(GetNestedName(RedFlagFieldName))
                End Get
            End Property
            Public ReadOnly Property RedFlagNote() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(RedFlagNoteFieldName))
                End Get
            End Property
            Public ReadOnly Property MailingList() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(MailingListFieldName))
                End Get
            End Property
            Public ReadOnly Property SMS_Reminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SMS_ReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property Email_Reminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Email_ReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property Phone_Reminder() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(Phone_ReminderFieldName))
                End Get
            End Property
            Public ReadOnly Property PrivacyFormSigned() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PrivacyFormSignedFieldName))
                End Get
            End Property
            Public ReadOnly Property Archived() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ArchivedFieldName))
                End Get
            End Property
            Public ReadOnly Property SLK() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SLKFieldName))
                End Get
            End Property
            ''' <summary>
            ''' One of three lock operands; criteria that test the lock need to check each of them
            ''' separately.
            ''' </summary>
            Public ReadOnly Property Locked() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LockedFieldName))
                End Get
            End Property
            Public ReadOnly Property LockedByUserID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LockedByUserIDFieldName))
                End Get
            End Property
            Public ReadOnly Property LockedDateTime() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(LockedDateTimeFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Operands for the audit stamps read whatever values callers have stored.
            ''' </summary>
            Public ReadOnly Property ClientCreated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientCreatedFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientCreatedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientCreatedByFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientLastUpdated() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientLastUpdatedFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientLastUpdatedBy() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientLastUpdatedByFieldName))
                End Get
            End Property
            Public ReadOnly Property Deceased() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DeceasedFieldName))
                End Get
            End Property
            Public ReadOnly Property NDISNumber() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(NDISNumberFieldName))
                End Get
            End Property
            Public ReadOnly Property DVACardTypeExpanded() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(DVACardTypeExpandedFieldName))
                End Get
            End Property
            ''' <summary>
            ''' A separate operand from PreferredPaymentTypeGUID, because the two are distinct
            ''' columns.
            ''' </summary>
            Public ReadOnly Property PreferredPaymentType() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PreferredPaymentTypeFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Collection operands like this one name an associated collection, and criteria use
            ''' them as the target of aggregates such as a count over the related rows.
            ''' </summary>
            Public ReadOnly Property Addresses() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AddressesFieldName))
                End Get
            End Property
            Public ReadOnly Property Phones() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(PhonesFieldName))
                End Get
            End Property
            Public ReadOnly Property Appointments() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentsFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Names the associated Task collection. IncompleteTaskCount filters from the Task side
            ''' with [Client.ClientGUID] instead of using this operand.
            ''' </summary>
            Public ReadOnly Property Task() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(TaskFieldName))
                End Get
            End Property
            Public ReadOnly Property Segments() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(SegmentsFieldName))
                End Get
            End Property
            Public ReadOnly Property Emails() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(EmailsFieldName))
                End Get
            End Property
            Public ReadOnly Property Referrals() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ReferralsFieldName))
                End Get
            End Property
            Public ReadOnly Property ClientHealthIdentifier() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientHealthIdentifierFieldName))
                End Get
            End Property
            ''' <summary>
            ''' The last of the nine collection operands; each name matches the string its property
            ''' passes to GetCollection.
            ''' </summary>
            Public ReadOnly Property ClientAccess() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientAccessFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Resolves through the alias to Concat([FirstName], ' ', [LastName]), so this can be
            ''' sorted or filtered on even though the property itself is read-only.
            ''' </summary>
            Public ReadOnly Property ClientFirstLastName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientFirstLastNameFieldName))
                End Get
            End Property
            ''' <summary>
            ''' Resolves through its alias to Concat([LastName], ', ', [FirstName]), which lets a
            ''' list sort by last name and then by first name.
            ''' </summary>
            Public ReadOnly Property ClientLastFirstName() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(ClientLastFirstNameFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace
