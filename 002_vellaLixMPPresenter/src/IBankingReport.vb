' Banking report view contract: it extends IVellaLixReports, takes payment type, location, client
' and invoice lookups from the presenter, and exposes the payments table and user ID.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IBankingReport
    Inherits IVellaLixReports

    Property PaymentsList() As DataTable
    WriteOnly Property PaymentTypesList() As XPCollection(Of PaymentTypes)
    WriteOnly Property LocationsList() As XPCollection(Of Locations)
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    WriteOnly Property InvoiceList() As XPView
    ReadOnly Property UserID() As Integer

End Interface
