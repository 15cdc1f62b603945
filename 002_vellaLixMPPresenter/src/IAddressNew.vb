' The new-address view: the client, the address being edited, and its type, postcode and state
' lists.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Interface IAddressNew
    Property ClientGUID() As Guid
    Property Address() As Address
    Property AddressTypeList() As XPCollection(Of AddressType)
    Property PostcodeList() As XPCollection(Of Postcode)
    Property StateList() As XPCollection(Of StateRegion)
End Interface
