' Payment type maintenance view exposing the PaymentTypes collection it shows.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IPaymentTypes

    Property PaymentTypesList() As XPCollection(Of PaymentTypes)

End Interface
