Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Picks (or adds) the referrer a letter or secure message goes to (SelectRecipient).
''' </summary>
Public Interface ISelectRecipient
    Property Recipient() As Referrers
    ReadOnly Property RecipientGUID() As Guid
    Property ReferrerList() As XPCollection(Of Referrers)
    Property MessagingID() As String
    Property SecureMessagingProvider() As ApplicationEnums.SecureMessagingProvider
    WriteOnly Property SecureMessagingProviderList() As DataTable
    WriteOnly Property Titles() As XPCollection(Of Titles)
    WriteOnly Property ReferralSources() As XPCollection(Of ReferralSource)
    WriteOnly Property Postcodes() As XPCollection(Of Postcode)
End Interface
