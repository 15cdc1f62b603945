' Refund processing view: a write-only payment type lookup, plus the client GUID and the location
' and practitioner collections it exposes.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IRefundProcessing

    WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes)
    Property ClientGUID As Guid
    Property LocationList() As XPCollection(Of Locations)
    Property PractitionerList() As XPCollection(Of Users)

End Interface
