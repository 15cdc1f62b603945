' Lookups come in two kinds: read-write collections, and write-only ones the presenter can set but
' never read back through this interface. The view loads a client by GUID through LoadClient,
' checks it with ValidateClient and fetches consultation items through GetConsultationItems. The
' history, consultation and contact collections stay read-write, so the presenter can work with
' what the view holds.
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The client details view (ClientView): the client, its lookups and its child lists.
''' </summary>
Public Interface IClient
    Property ClientGUID() As Guid
    Property Client() As Client
    Property AppointmentGUID() As Guid
    Property TitleList() As XPCollection(Of Titles)
    Property BenefitTypeList() As XPCollection(Of BenefitType)
    Property InsuranceTypeList() As XPCollection(Of InsuranceType)
    Property MedicalConditionList() As XPCollection(Of MedicalConditions)
    Property MedicationsList() As XPCollection(Of Medications)
    Property SupplementList() As XPCollection(Of Supplements)
    Property ReferralReasonList() As XPCollection(Of ReferralReason)
    WriteOnly Property ThirdPartyList() As XPCollection(Of Client)
    WriteOnly Property ContactTypesList() As XPCollection(Of ContactTypes)
    WriteOnly Property SegmentList() As XPCollection(Of Segment)
    WriteOnly Property OccupationsList() As XPCollection(Of Occupations)
    WriteOnly Property AddressTypeList() As XPCollection(Of AddressType)
    WriteOnly Property HealthFundList() As XPCollection(Of HealthFund)
    WriteOnly Property MaritalStatusList() As XPCollection(Of MaritalStatus)
    WriteOnly Property EthnicityList() As XPCollection(Of Ethnicity)
    WriteOnly Property PaymentTypeList() As XPCollection(Of PaymentTypes)
    WriteOnly Property PhoneTypeList() As XPCollection(Of PhoneType)
    WriteOnly Property PostcodeList() As XPCollection(Of Postcode)
    WriteOnly Property ReferrerList() As XPCollection(Of Referrers)
    WriteOnly Property TaskTemplateLookUpList() As XPCollection(Of TaskTemplate)
    Property ClientHistory() As XPCollection(Of ClientHistory)
    Property Consultation() As XPCollection(Of Consultation)
    ''' <summary>
    ''' Contacts_Docs and Contacts_Other are both collections of Contacts, so which contacts land in
    ''' each is decided by whoever fills them.
    ''' </summary>
    Property Contacts_Docs() As XPCollection(Of Contacts)
    Property Contacts_Other() As XPCollection(Of Contacts)
    ''' <summary>
    ''' The Boolean result lets the caller branch on the outcome of loading the client with this
    ''' GUID.
    ''' </summary>
    Function LoadClient(ByVal MyClientID As Guid) As Boolean
    ''' <summary>
    ''' isSilent defaults to True, so a call with no argument behaves as ValidateClient(True).
    ''' </summary>
    Function ValidateClient(Optional ByVal isSilent As Boolean = True) As Boolean
    Sub GetConsultationItems()
End Interface
