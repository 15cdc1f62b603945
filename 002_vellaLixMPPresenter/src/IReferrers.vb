' Referral maintenance contracts: referrers with postcode, source, title and secure messaging
' provider lookups plus a delete check, and plain list views for referral reasons and sources.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Interface IReferrers
    Property ReferrersList() As XPCollection(Of Referrers)
    WriteOnly Property PostcodeList() As XPCollection(Of Postcode)
    WriteOnly Property ReferralSource() As XPCollection(Of ReferralSource)
    WriteOnly Property TitlesList() As XPCollection(Of Titles)
    ''' <summary>
    ''' Provider options arrive as a DataTable, while the chosen provider is held as an enum value.
    ''' </summary>
    WriteOnly Property SecureMessagingProviderList() As DataTable
    Property SecureMessagingProvider() As ApplicationEnums.SecureMessagingProvider
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
End Interface

Public Interface IReferralReason
    Property ReferralReasonList() As XPCollection(Of ReferralReason)
End Interface

Public Interface IReferralSource
    Property ReferralSourceList() As XPCollection(Of ReferralSource)
End Interface
