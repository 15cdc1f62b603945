' Invoice behaviour settings as four read-write flags, plus a write-only location list and a
' LoadInvoiceTemplates call the presenter can trigger.
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The Invoices options page.
''' </summary>
Public Interface IOptions_Invoices

    Property AllowInvoicePriceEditing() As Boolean
    Property AllowMultipleClientsPerInvoice() As Boolean
    Property ConfirmInvoicePrintedOK() As Boolean
    Property InvoiceNumberingPerLocation() As Boolean
    WriteOnly Property Locations() As XPCollection(Of Locations)
    Sub LoadInvoiceTemplates()

End Interface
