Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The third-party billers grid (ThirdPartyBillersView): third parties are clients of their own
''' entry type.
''' </summary>
Public Interface IThirdParty
    Property ThirdPartyList() As XPCollection(Of Client)
    Sub AddNew()
    Sub ApplyChanges()
    Sub Cancel()
    Function IsValid() As Boolean
End Interface

Public Interface IThirdPartyAddition
    Property ClientList() As XPCollection(Of Client)
    Property ClientRecord() As Client
    WriteOnly Property PaymentTypeList() As XPCollection(Of PaymentTypes)
    WriteOnly Property PostcodeList() As XPCollection(Of Postcode)
End Interface
