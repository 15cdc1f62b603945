' Invoice editing contract. The view holds the GeneralLedger invoice, its current line item, the
' payments and the invoice statuses. It exposes calls to create invoices, quotes and partial
' invoices from appointments, link an appointment to a quote, save changes and prepare a claim for
' resubmission.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IInvoice

    Property ItemList As XPCollection(Of Items)
    Property ClientGUIDToBeCharged As Guid
    ReadOnly Property CurrentUser As Users
    Property Invoice As GeneralLedger
    Property InvoiceItem As InvoicesItems
    ReadOnly Property GSTRate As Double
    WriteOnly Property UserList As XPCollection(Of Users)
    Property TransactionTypeID As Integer
    Function AddNewInvoice(Appointment As Appointments) As Integer
    Function AddNewQuote(Appointment As Appointments) As Integer
    Function LinkAppointmentToQuote(Appointment As Appointments, Quote As GeneralLedger) As Integer
    Function AddNewPartialInvoice(lAppointmentGUID As Guid, lThirdPartyGUIDToBeCharged As Guid, lReferencedClientGUID As Guid, lAmountToBeCharged As Decimal) As Integer
    ''' <summary>
    ''' The outcome comes back through the ByRef retVal argument rather than a return value, so the
    ''' caller reads the variable it passed once the call returns.
    ''' </summary>
    Sub SaveChanges(ByRef retVal As Boolean)
    Sub UpdateInvoice()
    Property AppointmentList As XPCollection(Of Appointments)
    Property ClientEntryTypeID As ApplicationEnums.ClientType
    Property ReferencedClientGUID As Guid
    Property Payments As XPCollection(Of GeneralLedgerPayment)
    Property InvoiceStatuses As XPCollection(Of Data.InvoiceStatus)
    ReadOnly Property MPS As MPSettings
    Sub PrepareForResubmission(invoiceGUID As Guid, claimType As String, originalClaimID As String, medicareClaimHistoryGUID As Guid)

End Interface
