Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.UI

' Payments taken from an invoice in the Invoices window (InvoiceView's Add Payment →
' PaymentProcessing), as a user takes them.
Public Class PaymentJobsTests

    ' The practice of InvoiceViewTests.LogInAtPractice with a payment type (Maintenance > Payment
    ' Types) and a new invoice for the consultation in the Invoices window.
    Private Shared Function InvoiceToPay(dbName As String, typeGUID As Guid, typeName As String) As InvoiceView
        Dim clientGUID = InvoiceViewTests.LogInAtPractice(dbName)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pt As New PaymentTypes(uow) With {.PaymentTypeGUID = typeGUID, .PaymentType = typeName, .Enabled = True}
            uow.CommitChanges()
        End Using
        Dim form = InvoiceViewTests.OpenInvoices(clientGUID)
        InvoiceViewTests.Driving(Of AddInvoiceItem)(Sub(d) d.btnAdd.PerformClick(), Sub() form.barbtnitmNewInvoice.PerformClick())
        Return form.InvMasterView.ctlInvoice
    End Function

    ' Add Payment, the payment type picked and OK clicked in PaymentProcessing; returns what it said.
    Private Shared Function Pay(view As InvoiceView, typeGUID As Guid) As List(Of String)
        Return Dialogs.Answer(Sub() view.btnNewPayment.PerformClick(), DialogResult.OK,
                              Sub(d)
                                  Dim p = DirectCast(d, PaymentProcessing)
                                  p.ddPaymentType1.EditValue = typeGUID
                                  p.btnOK.PerformClick()
                              End Sub)
    End Function

    ' The invoice and the client's other ledger rows, as stored.
    Private Shared Function Stored(view As InvoiceView, ByRef payments As GeneralLedger()) As GeneralLedger
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim invoice = uow.GetObjectByKey(Of GeneralLedger)(view.Invoice.GLGUID)
        payments = New XPCollection(Of GeneralLedger)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("GLGUID <> ? And Client.ClientGUID = ?", invoice.GLGUID, invoice.Client.ClientGUID)).ToArray()
        Return invoice
    End Function

    <Fact>
    Public Sub CashPaymentOfTheBalancePaysTheInvoice()
        Dim cash = Guid.NewGuid()
        Try
            Dim view = InvoiceToPay("vellaLixTestPayCash", cash, "Cash")
            Assert.Equal({"PaymentProcessing"}, Pay(view, cash))
            Dim payments As GeneralLedger() = Nothing
            Dim invoice = Stored(view, payments)
            Assert.Equal(CInt(TransactionType.Payment), payments.Single().GLTransactionTypeID)
            Assert.Equal(120D, payments.Single().GLAmount)
            Assert.Equal(cash, payments.Single().GLPaymentTypeGUID)
            Assert.Equal(0D, invoice.InvoiceBalanceOwing)
            Assert.Equal(CInt(ApplicationEnums.InvoiceStatus.Paid), invoice.InvoiceStatus)
        Finally
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

    ' EFTPOS on (Options > Tyro), the Tyro software installed beside the program, the practice's
    ' merchant and terminal IDs: the terminal stand-in approves the purchase.
    <Fact>
    Public Sub EftposPurchaseApprovedByTheTerminalPaysTheInvoice()
        Dim eftpos As New Guid("11111111-1111-1111-1111-111111111111")
        Try
            Dim view = InvoiceToPay("vellaLixTestPayEftpos", eftpos, "EFTPOS")
            CalteBex.Config.setDBOptionValue("ENABLE_TYRO_EFTPOS", "True")
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Tyro\Tyro Eftpos", "InstallDir", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tyro"))
            Global.My.MyApplication.MPS.TyroMerchantID = "M100"
            Global.My.MyApplication.MPS.TyroTerminalID = "T7"
            Dim said = Pay(view, eftpos)
            Assert.Equal({"PaymentProcessing", "Tyro EFT Transaction Details", "Tyro EFT Transaction"}, said.Select(Function(m) m.Split(":"c)(0)))
            Dim payments As GeneralLedger() = Nothing
            Dim invoice = Stored(view, payments)
            Assert.Equal(120D, payments.Single().GLAmount)
            Assert.Equal(0D, invoice.InvoiceBalanceOwing)
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim eft = New XPCollection(Of EFTPOSData)(uow).Single()
                Assert.Equal({"APPROVED", "M100", "T7"}, {eft.Result, eft.MerchantID, eft.TerminalID})
                Assert.Equal(payments.Single().GLGUID, eft.GLGUID)
            End Using
        Finally
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

End Class
