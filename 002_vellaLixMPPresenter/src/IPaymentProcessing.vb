' Payment processing view: write-only payment type, location and practitioner lookups, with the
' client GUID and the GeneralLedger payment.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IPaymentProcessing

    WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes)
    WriteOnly Property LocationList As XPCollection(Of Locations)
    WriteOnly Property PractitionerList As XPCollection(Of Users)
    Property ClientGUID As Guid
    Property Payment As GeneralLedger

End Interface
