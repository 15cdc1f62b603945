' Drives the invoice, payment, banking and transaction presenters through small view classes. Each
' class implements a view interface and keeps only the values the presenters set and the tests
' read; its other members are empty or return -1. NewPractice makes a fresh database, points
' XpoDefault.DataLayer at it and adds a client and two items. NewInvoice and Pay call the
' presenters in a fixed order, and Reload or a new presenter's GetPayment then reads what was
' stored. The report tests build on invoices and payments made this way and check the rows the
' presenters put in their views' tables.
Imports System.Collections.Generic
Imports System.Linq
Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter

' Part 4 of the presenters: an invoice and its numbers, a payment allocated to it, the banking
' report and the transaction report, run as InvoiceView, PaymentView, BankingReport and
' TransactionReport call their presenters, against the SQL Server stand-in.
Public Class InvoicesTests

    ''' <summary>
    ''' The presenter fills Invoice after the test has set ClientGUIDToBeCharged. GSTRate answers
    ''' 10, the rate at which the items' expected GST works out.
    ''' </summary>
    Private Class InvoiceView
        Implements IInvoice
        Public Property ItemList As XPCollection(Of Items) Implements IInvoice.ItemList
        Public Property ClientGUIDToBeCharged As Guid Implements IInvoice.ClientGUIDToBeCharged
        Public ReadOnly Property CurrentUser As Users Implements IInvoice.CurrentUser
        Public Property Invoice As GeneralLedger Implements IInvoice.Invoice
        Public Property InvoiceItem As InvoicesItems Implements IInvoice.InvoiceItem
        Public ReadOnly Property GSTRate As Double = 10 Implements IInvoice.GSTRate
        Public WriteOnly Property UserList As XPCollection(Of Users) Implements IInvoice.UserList
            Set(value As XPCollection(Of Users))
            End Set
        End Property
        ''' <summary>
        ''' Defaults to Invoice, which is also the transaction type the saved invoice is expected to
        ''' have.
        ''' </summary>
        Public Property TransactionTypeID As Integer = TransactionType.Invoice Implements IInvoice.TransactionTypeID
        Public Function AddNewInvoice(Appointment As Appointments) As Integer Implements IInvoice.AddNewInvoice
            Return -1
        End Function
        Public Function AddNewQuote(Appointment As Appointments) As Integer Implements IInvoice.AddNewQuote
            Return -1
        End Function
        Public Function LinkAppointmentToQuote(Appointment As Appointments, Quote As GeneralLedger) As Integer Implements IInvoice.LinkAppointmentToQuote
            Return -1
        End Function
        Public Function AddNewPartialInvoice(lAppointmentGUID As Guid, lThirdPartyGUIDToBeCharged As Guid, lReferencedClientGUID As Guid, lAmountToBeCharged As Decimal) As Integer Implements IInvoice.AddNewPartialInvoice
            Return -1
        End Function
        Public Sub SaveChanges(ByRef retVal As Boolean) Implements IInvoice.SaveChanges
        End Sub
        Public Sub UpdateInvoice() Implements IInvoice.UpdateInvoice
        End Sub
        Public Property AppointmentList As XPCollection(Of Appointments) Implements IInvoice.AppointmentList
        Public Property ClientEntryTypeID As ApplicationEnums.ClientType = ApplicationEnums.ClientType.Client Implements IInvoice.ClientEntryTypeID
        Public Property ReferencedClientGUID As Guid Implements IInvoice.ReferencedClientGUID
        Public Property Payments As XPCollection(Of GeneralLedgerPayment) Implements IInvoice.Payments
        Public Property InvoiceStatuses As XPCollection(Of Data.InvoiceStatus) Implements IInvoice.InvoiceStatuses
        Public ReadOnly Property MPS As MPSettings Implements IInvoice.MPS
        Public Sub PrepareForResubmission(invoiceGUID As Guid, claimType As String, originalClaimID As String, medicareClaimHistoryGUID As Guid) Implements IInvoice.PrepareForResubmission
        End Sub
    End Class

    ''' <summary>
    ''' The tests set ClientGUID and the amounts, and the presenter fills Payment and the two
    ''' DataSets.
    ''' </summary>
    Private Class PaymentView
        Implements IPaymentView
        Public Function AddNewPayment(Optional Invoice As GeneralLedger = Nothing) As Integer Implements IPaymentView.AddNewPayment
            Return -1
        End Function
        Public Function AddNewPayment(clientGUID As Guid, Optional Invoice As GeneralLedger = Nothing, Optional glLocationID As Integer? = Nothing) As Integer Implements IPaymentView.AddNewPayment
            Return -1
        End Function
        Public Property LocationList As XPCollection(Of Locations) Implements IPaymentView.LocationList
        Public ReadOnly Property CurrentUser As Users Implements IPaymentView.CurrentUser
        Public WriteOnly Property UsersList As XPCollection(Of Users) Implements IPaymentView.UsersList
            Set(value As XPCollection(Of Users))
            End Set
        End Property
        Public WriteOnly Property PaymentTypesList As XPCollection(Of PaymentTypes) Implements IPaymentView.PaymentTypesList
            Set(value As XPCollection(Of PaymentTypes))
            End Set
        End Property
        Public Property Payment As GeneralLedger Implements IPaymentView.Payment
        Public Property ClientGUID As Guid Implements IPaymentView.ClientGUID
        Public Sub LoadPayment(PaymentGUID As Guid) Implements IPaymentView.LoadPayment
        End Sub
        Public WriteOnly Property EnableControls As Boolean Implements IPaymentView.EnableControls
            Set(value As Boolean)
            End Set
        End Property
        Public Property ClientOutstandingInvoices As DataSet Implements IPaymentView.ClientOutstandingInvoices
        Public Property LocationID As Integer = 1 Implements IPaymentView.LocationID
        Public Property PaymentID As Integer Implements IPaymentView.PaymentID
        Public Property InvoicesToBePaid As DataSet Implements IPaymentView.InvoicesToBePaid
        Public Property PaymentAmount As Decimal Implements IPaymentView.PaymentAmount
        ''' <summary>
        ''' RefundAmount, AccountCredit and AssignedToInvoices are what the tests read after
        ''' GetPayment to see how a payment was divided.
        ''' </summary>
        Public Property RefundAmount As Decimal Implements IPaymentView.RefundAmount
        Public Property AccountCredit As Decimal Implements IPaymentView.AccountCredit
        Public Property AssignedToInvoices As Decimal Implements IPaymentView.AssignedToInvoices
    End Class

    ''' <summary>
    ''' Only PaymentsList keeps a value, and the lists the presenter hands over for pickers are
    ''' dropped.
    ''' </summary>
    Private Class BankingView
        Implements IBankingReport
        Public Property PaymentsList As DataTable Implements IBankingReport.PaymentsList
        Public WriteOnly Property PaymentTypesList As XPCollection(Of PaymentTypes) Implements IBankingReport.PaymentTypesList
            Set(value As XPCollection(Of PaymentTypes))
            End Set
        End Property
        Public WriteOnly Property LocationsList As XPCollection(Of Locations) Implements IBankingReport.LocationsList
            Set(value As XPCollection(Of Locations))
            End Set
        End Property
        Public WriteOnly Property ClientList As ICollection(Of UserVisibleClientList) Implements IBankingReport.ClientList
            Set(value As ICollection(Of UserVisibleClientList))
            End Set
        End Property
        Public WriteOnly Property InvoiceList As XPView Implements IBankingReport.InvoiceList
            Set(value As XPView)
            End Set
        End Property
        Public ReadOnly Property UserID As Integer = 1 Implements IBankingReport.UserID
        Public Sub InitialiseFlyout() Implements IVellaLixReports.InitialiseFlyout
        End Sub
    End Class

    ''' <summary>
    ''' FromDate and ToDate are strings in the current culture's short date format, and
    ''' TransactionList is replaced by each Fill call.
    ''' </summary>
    Private Class TransactionsView
        Implements ITransactions
        Public Property TransactionList As DataSet Implements ITransactions.TransactionList
        Public WriteOnly Property ClientList As ICollection(Of UserVisibleClientList) Implements ITransactions.ClientList
            Set(value As ICollection(Of UserVisibleClientList))
            End Set
        End Property
        Public WriteOnly Property PaymentMethodList As XPCollection(Of PaymentTypes) Implements ITransactions.PaymentMethodList
            Set(value As XPCollection(Of PaymentTypes))
            End Set
        End Property
        Public WriteOnly Property LocationList As XPCollection(Of Locations) Implements ITransactions.LocationList
            Set(value As XPCollection(Of Locations))
            End Set
        End Property
        Public WriteOnly Property PractitionerList As XPView Implements ITransactions.PractitionerList
            Set(value As XPView)
            End Set
        End Property
        Public Property FromDate As String Implements ITransactions.FromDate
        Public Property ToDate As String Implements ITransactions.ToDate
        Public ReadOnly Property UserID As Integer = 1 Implements IReport.UserID
        Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        End Sub
        Public Sub ShowFlyout() Implements IReport.ShowFlyout
        End Sub
    End Class

    ' A client and two items: a consultation of 100 plus 10% GST and a report of 50 without GST.
    Private Shared Function NewPractice(dbName As String, ByRef consult As Guid, ByRef report As Guid) As Guid
        TestDatabase.CreateDatabase(dbName)
        ' SchemaOnly makes XPO add tables to the database just created. The default data layer set
        ' here is the one every UnitOfWork made below without a data layer uses.
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly)
        Using uow As New UnitOfWork
            Dim c As New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = 1}
            Dim i1 As New Items(uow) With {.ItemGUID = Guid.NewGuid, .ItemCode = "C1", .ItemDescription = "Consultation", .ItemSellPrice = 100, .GSTApplicable = True}
            Dim i2 As New Items(uow) With {.ItemGUID = Guid.NewGuid, .ItemCode = "R1", .ItemDescription = "Report", .ItemSellPrice = 50}
            uow.CommitChanges()
            ' The ByRef keys are set after the commit, so the caller can pick items by them.
            consult = i1.ItemGUID
            report = i2.ItemGUID
            Return c.ClientGUID
        End Using
    End Function

    ' InvoiceView.AddNewInvoice: a new invoice numbered at the location, two items added, saved.
    Private Shared Function NewInvoice(client As Guid, ParamArray items As Guid()) As GeneralLedger
        Dim view As New InvoiceView With {.ClientGUIDToBeCharged = client}
        Dim presenter As New InvoicePresenter(view)
        ' CreateNewInvoice answers -1 when it makes no invoice, and the test stops there.
        Assert.NotEqual(-1, presenter.CreateNewInvoice(1))
        For Each item In items
            ' Each item is added once, so an invoice has one line per argument.
            presenter.AddInvoiceItem(Guid.Empty, item, -1)
        Next
        presenter.SaveInvoice()
        ' After SaveInvoice, the view's Invoice is the stored invoice with its GLID.
        Return view.Invoice
    End Function

    <Fact>
    Public Sub InvoiceWithTwoItemsHasTheTotalGSTAndNextNumber()
        Dim consult, report As Guid
        Dim client = NewPractice("vellaLixTestInvoices", consult, report)

        ' Worked totals: the consultation is 100 plus 10 of GST, so 110, and the report is 50,
        ' giving 160 with 10 of GST.
        Dim first = NewInvoice(client, consult, report)
        Dim second = NewInvoice(client, report)

        Using uow As New UnitOfWork
            Dim saved = uow.GetObjectByKey(Of GeneralLedger)(first.GLGUID)
            Assert.Equal(2, saved.InvoicesItems.Count)
            Assert.Equal(160D, saved.GLAmount)
            Assert.Equal(160D, saved.InvoiceGrandTotal)
            Assert.Equal(10D, saved.InvoicesItems.Sum(Function(i) i.InvoiceItemGSTTotal))
            Assert.Equal(CInt(TransactionType.Invoice), saved.GLTransactionTypeID)
        End Using
        ' The next invoice gets the next GLID, one higher.
        Assert.Equal(first.GLID + 1, second.GLID)
    End Sub

    ' PaymentView.AddNewPayment then AddInvoice: the invoice picked in the selector gets what was
    ' allocated to it, and SavePayment keeps it.
    Private Shared Function Pay(client As Guid, amount As Decimal, invoice As GeneralLedger, allocated As Decimal) As PaymentView
        Dim view As New PaymentView With {.ClientGUID = client}
        Dim presenter As New PaymentPresenter(view)
        ' Steps run in a fixed order: create the payment, set its amounts, load both invoice
        ' lists, tick and allocate the invoice's row, add it, save the details, then save the
        ' payment.
        Assert.NotEqual(-1, presenter.CreateNewPayment())
        view.Payment.GLAmount = amount
        view.PaymentAmount = amount
        presenter.GetInvoicesToBePaidList()
        presenter.GetClientOutstandingInvoices(client)
        ' Single throws unless the invoice appears exactly once among the client's outstanding
        ' invoices.
        Dim row = view.ClientOutstandingInvoices.Tables(0).Select().Single(Function(r) CType(r("InvoiceGUID"), Guid) = invoice.GLGUID)
        row("Selected") = True
        row("Allocated") = allocated
        presenter.AddInvoice(row)
        presenter.SavePaymentDetail(view.InvoicesToBePaid)
        presenter.SavePayment()
        Return view
    End Function

    Private Shared Function Reload(glGUID As Guid) As GeneralLedger
        ' A new unit of work each time, so the invoice is read as stored rather than from the
        ' session that made it.
        Return New UnitOfWork().GetObjectByKey(Of GeneralLedger)(glGUID)
    End Function

    <Fact>
    Public Sub PartPaymentLeavesTheBalanceAndTheRestOfAnOverpaymentIsCredit()
        Dim consult, report As Guid
        Dim client = NewPractice("vellaLixTestPayments", consult, report)
        Dim invoice = NewInvoice(client, consult)

        ' Worked balance: the consultation invoice is 110, so paying 40 leaves 70 and the status
        ' PartPaid.
        Pay(client, 40, invoice, 40)
        Assert.Equal(70D, Reload(invoice.GLGUID).InvoiceBalanceOwing)
        Assert.Equal(CInt(ApplicationEnums.InvoiceStatus.PartPaid), Reload(invoice.GLGUID).InvoiceStatus)

        ' More than the invoice still owes cannot be put on it.
        Assert.Throws(Of InvalidOperationException)(Sub() Pay(client, 100, invoice, 100))

        ' Paid with 100: 70 clears the invoice, 30 stays on the payment as credit.
        Dim paid = Pay(client, 100, invoice, 70)
        ' 70 of the 100 clears the 70 still owing, so the balance is 0 and the status Paid.
        Assert.Equal(0D, Reload(invoice.GLGUID).InvoiceBalanceOwing)
        Assert.Equal(CInt(ApplicationEnums.InvoiceStatus.Paid), Reload(invoice.GLGUID).InvoiceStatus)
        Dim again As New PaymentView With {.ClientGUID = client}
        ' A new view and presenter load the payment back, showing 70 allocated and the other 30 as
        ' credit.
        Call New PaymentPresenter(again).GetPayment(paid.Payment.GLGUID)
        Assert.Equal(70D, again.AssignedToInvoices)
        Assert.Equal(30D, again.AccountCredit)
    End Sub

    <Fact>
    Public Sub BankingReportListsThePaymentForItsDate()
        Dim consult, report As Guid
        Dim client = NewPractice("vellaLixTestBanking", consult, report)
        Dim invoice = NewInvoice(client, report)
        ' The 50 report invoice is paid in full today.
        Dim payment = Pay(client, 50, invoice, 50).Payment

        Dim view As New BankingView()
        Dim presenter As New BankingReportPresenter(view)
        presenter.FillBankingReportList(Date.Today, Date.Today, 0)
        ' Rows.Find needs a primary key on the table, and it finds the payment by its GLGUID.
        Dim row = view.PaymentsList.Rows.Find(payment.GLGUID)
        Assert.Equal(50D, CDec(row("GLAmount")))
        ' InvoiceID holds the GUID of the invoice the payment went to.
        Assert.Equal(invoice.GLGUID, CType(row("InvoiceID"), Guid))

        ' A range that ends yesterday leaves out today's payment.
        presenter.FillBankingReportList(Date.Today.AddDays(-7), Date.Today.AddDays(-1), 0)
        Assert.Equal(0, view.PaymentsList.Rows.Count)

        ' Ticked as banked and saved, it moves from "not banked" to "banked".
        presenter.FillBankingReportList(Date.Today, Date.Today, 1)
        ' With filter 1 the unbanked payment is listed. After this tick and Save, filter 1 drops
        ' it and filter 2 lists it with today as the banked date.
        view.PaymentsList.Rows.Find(payment.GLGUID)("GLPaymentBanked") = True
        presenter.Save()
        presenter.FillBankingReportList(Date.Today, Date.Today, 1)
        Assert.Equal(0, view.PaymentsList.Rows.Count)
        presenter.FillBankingReportList(Date.Today, Date.Today, 2)
        Assert.Equal(Date.Today, CDate(view.PaymentsList.Rows.Find(payment.GLGUID)("GLPaymentBankedDate")))
    End Sub

    <Fact>
    Public Sub TransactionReportSummarisesThePeriodsInvoicesAndPayments()
        Dim consult, report As Guid
        Dim client = NewPractice("vellaLixTestTransactions", consult, report)
        ' Worked figures: the first invoice is the 110 consultation and the second is the 50
        ' report, so 160 in all with 10 of GST. The 110 payment pays the first invoice in full.
        Dim first = NewInvoice(client, consult)
        Dim second = NewInvoice(client, report)
        Dim payment = Pay(client, 110, first, 110).Payment

        Dim view As New TransactionsView With {.FromDate = Date.Today.ToShortDateString, .ToDate = Date.Today.ToShortDateString}
        Dim presenter As New TransactionsPresenter(view)
        ' Table 0 holds the invoices, and the Payments relation gives each invoice's payments.
        presenter.FillInvoicesList(False)
        Dim invoices = view.TransactionList.Tables(0)
        Assert.Equal(2, invoices.Rows.Count)
        Assert.Equal(160D, invoices.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("InvoiceTotal"))))
        Assert.Equal(10D, invoices.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("InvoiceGSTTotal"))))
        Dim paidOn = invoices.Select().Single(Function(r) CType(r("InvoiceGUID"), Guid) = first.GLGUID).GetChildRows("Payments")
        Assert.Equal(110D, CDec(paidOn.Single()("PaidOffInvoice")))

        ' Refilling replaces TransactionList, so table 0 now holds payments, with an Invoices
        ' relation to what each one paid.
        presenter.FillPaymentsList(False)
        Dim payments = view.TransactionList.Tables(0)
        Assert.Equal(payment.GLID, CInt(payments.Rows.Cast(Of DataRow).Single()("GLID")))
        Assert.Equal(first.GLID, CInt(payments.Rows(0).GetChildRows("Invoices").Single()("InvoiceID")))

        ' Another period has none of them.
        view.FromDate = Date.Today.AddDays(1).ToShortDateString
        view.ToDate = Date.Today.AddDays(2).ToShortDateString
        presenter.FillExtendedInvoicesPaymentsList(False)
        Assert.Equal(0, view.TransactionList.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub RefundIsNumberedAndTakenFromTheCreditOnly()
        Dim consult, report As Guid
        Dim client = NewPractice("vellaLixTestRefunds", consult, report)
        Dim invoice = NewInvoice(client, report)
        ' Worked credit: the 50 invoice is paid with 80, which leaves 30 as credit.
        Dim view = Pay(client, 80, invoice, 50)
        Dim presenter As New PaymentPresenter(view)
        ' A second presenter over the same view loads the saved payment and reads back the 30 of
        ' credit.
        presenter.GetPayment(view.Payment.GLGUID)
        Assert.Equal(30D, view.AccountCredit)

        ' A refund of 31 asks for more than the 30 of credit and is refused with -1.
        Assert.Equal(-1, presenter.CreateNewRefund(New PaymentDetails With {.Amount = 31}))
        Dim first = presenter.CreateNewRefund(New PaymentDetails With {.Amount = 20})
        ' After the 20 refund is saved, 10 of credit remains.
        presenter.SavePayment()
        Assert.Equal(10D, view.AccountCredit)
        ' The next refund is numbered one after the first and takes the last 10.
        Assert.Equal(first + 1, presenter.CreateNewRefund(New PaymentDetails With {.Amount = 10}))
        presenter.SavePayment()

        Dim again As New PaymentView With {.ClientGUID = client}
        ' Reloaded, the payment shows 30 refunded in all and no credit left.
        Call New PaymentPresenter(again).GetPayment(view.Payment.GLGUID)
        Assert.Equal(30D, again.RefundAmount)
        Assert.Equal(0D, again.AccountCredit)
    End Sub

End Class
