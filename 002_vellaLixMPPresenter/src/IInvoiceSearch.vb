' Invoice search view: the presenter reads the client GUID, ledger GUID and transaction type, and
' writes ledger rows and transaction types back as DataTables.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IInvoiceSearch

    ReadOnly Property ClientGUID() As Guid
    ReadOnly Property GLGUID() As Guid
    ReadOnly Property TransactionType() As TransactionType
    ReadOnly Property TransactionTypeID() As TransactionType
    WriteOnly Property GeneralLedgerList() As DataTable
    WriteOnly Property TransactionTypeList() As DataTable

End Interface
