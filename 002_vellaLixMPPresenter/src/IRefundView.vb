' Refund view: LoadRefund takes a refund GUID and Refund holds the GeneralLedger entry. It also
' carries lookups, a UOWBPA, a write-only EnableControls switch and SetUserList.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IRefundView

    Sub LoadRefund(RefundGUID As Guid)
    Property Refund As GeneralLedger
    Property ClientGUID As Guid
    WriteOnly Property EnableControls As Boolean
    Property LocationList As XPCollection(Of Locations)
    WriteOnly Property PaymentTypesList As XPCollection(Of PaymentTypes)
    WriteOnly Property UsersList As XPCollection(Of Users)
    Property uow As UOWBPA
    Sub SetUserList()

End Interface
