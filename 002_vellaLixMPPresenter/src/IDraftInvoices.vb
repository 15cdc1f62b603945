' Draft invoices report: an IReport that receives its rows as a write-only DataTable.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IDraftInvoices
    Inherits IReport

    WriteOnly Property DraftInvoiceList() As DataTable

End Interface
