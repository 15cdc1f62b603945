' Payment method dialog: a payment type lookup goes in; the amount, the chosen type GUID and a
' read-only preferred flag come out.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IInvoicePaymentMethod

    WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes)
    Property PaymentAmount() As Decimal
    ReadOnly Property SetAsPreferredType As Boolean
    Property PaymentMethodTypeGUID As Guid

End Interface
