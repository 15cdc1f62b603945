' The access members mirror IClientAccess: a practitioner list, read-only active and disabled user
' lists, and the permitted and not-permitted ClientAccess collections. The other lookups are
' write-only, so the presenter fills them but cannot read them back.
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The new-client form (ClientNew): the lookups it offers and the possible matches on the surname.
''' </summary>
Public Interface IClientNew
    Property ClientGUID() As Guid
    WriteOnly Property ClientTitleList() As XPCollection(Of Titles)
    WriteOnly Property EthnicityList() As XPCollection(Of Ethnicity)
    WriteOnly Property HealthFundList() As XPCollection(Of HealthFund)
    WriteOnly Property MaritalStatusList() As XPCollection(Of MaritalStatus)
    WriteOnly Property OccupationList() As XPCollection(Of Occupations)
    WriteOnly Property PostalCodeList() As XPCollection(Of Postcode)
    WriteOnly Property PreferredPaymentTypeList() As XPCollection(Of PaymentTypes)
    WriteOnly Property ThirdPartyList() As XPCollection(Of Client)
    ''' <summary>
    ''' A DataTable, unlike the XPO-backed lookups, so the matches arrive as rows rather than
    ''' persistent objects.
    ''' </summary>
    WriteOnly Property PossibleMatchesList() As DataTable
    Property PhoneTypes() As XPCollection(Of PhoneType)
    Property PractitionerList() As XPCollection(Of Users)
    ReadOnly Property ActiveUserList() As XPCollection(Of Users)
    ReadOnly Property DisabledUserList() As XPCollection(Of Users)
    Property PermittedUsers() As XPCollection(Of ClientAccess)
    Property NotPermittedUsers() As XPCollection(Of ClientAccess)
End Interface
