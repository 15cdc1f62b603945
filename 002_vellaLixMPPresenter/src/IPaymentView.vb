' Payment entry view: the lookups, the GeneralLedger payment with its client and location, the
' outstanding and to-be-paid invoice data sets, and Decimal amounts for payment, refund, account
' credit and the sum assigned to invoices.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IPaymentView

    Function AddNewPayment(Optional Invoice As GeneralLedger = Nothing) As Integer
    ''' <summary>
    ''' A call with no arguments, or with just an invoice, resolves to the first overload; passing a
    ''' Guid first selects this one, as in AddNewPayment(clientGuid, Nothing, 3).
    ''' </summary>
    Function AddNewPayment(clientGUID As Guid, Optional Invoice As GeneralLedger = Nothing, Optional glLocationID As Integer? = Nothing) As Integer
    Property LocationList() As XPCollection(Of Locations)
    ReadOnly Property CurrentUser() As Users
    WriteOnly Property UsersList() As XPCollection(Of Users)
    WriteOnly Property PaymentTypesList() As XPCollection(Of PaymentTypes)
    Property Payment() As GeneralLedger
    Property ClientGUID() As Guid
    Sub LoadPayment(PaymentGUID As Guid)
    WriteOnly Property EnableControls() As Boolean
    Property ClientOutstandingInvoices() As DataSet
    Property LocationID() As Integer
    Property PaymentID() As Integer
    Property InvoicesToBePaid() As DataSet
    Property PaymentAmount() As Decimal
    Property RefundAmount() As Decimal
    Property AccountCredit() As Decimal
    Property AssignedToInvoices() As Decimal

End Interface
