' Invoice list view for one client: transactions, third-party invoices and clients, transaction
' type and status lookups, and calls to reload the list, recalculate the balance and link to a
' booking. ShowDeletedVoidedTransactions is read-only, so its value is set by the view.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IInvoiceMaster

    Property ClientGUID() As Guid
    Property ReferencedClientGUID() As Guid
    Property TransactionList() As ICollection(Of Transactions)
    WriteOnly Property TransactionTypeList() As DataTable
    Property AllowInvoiceItemPriceEdit() As Boolean
    Property ClientEntryTypeID() As ApplicationEnums.ClientType
    Property ClientThirdPartyInvoices() As XPView
    Property ThirdPartyClients() As XPView
    WriteOnly Property InvoiceStatusList() As XPCollection(Of Data.InvoiceStatus)
    Sub ReloadTransactionList()
    Sub CalculateBalance()
    ReadOnly Property ShowDeletedVoidedTransactions() As Boolean
    Sub LinkToBooking()

End Interface
