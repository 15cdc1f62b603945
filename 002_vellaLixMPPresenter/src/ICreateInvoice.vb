' Invoice creation view: whether the invoice is for the client or a third party, both GUIDs, the
' billable third party and the third-party lookup.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface ICreateInvoice

    WriteOnly Property ThirdPartyList() As XPCollection(Of Client)
    Property ClientOrThirdPartyInvoice() As ApplicationEnums.ClientType
    Property ThirdPartyGUID() As Guid
    Property ClientGUID() As Guid
    WriteOnly Property ThirdPartyBillableGUID() As Guid

End Interface
