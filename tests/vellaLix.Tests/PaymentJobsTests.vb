Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.UI

' Payments taken in the Invoices window as a user takes them: cash, EFTPOS and a bulk-bill claim
' from an invoice (InvoiceView's Add Payment → PaymentProcessing), and a refund of a credit
' (PaymentView's Refund → RefundProcessing).
Public Class PaymentJobsTests

    ' The practice of InvoiceViewTests.LogInAtPractice with a payment type (Maintenance > Payment
    ' Types) and a new invoice for the consultation in the Invoices window. With setUp, more of the
    ' practice is made first, and pick picks the item in the add-item dialog.
    Private Shared Function InvoiceToPay(dbName As String, typeGUID As Guid, typeName As String, Optional setUp As Action(Of UnitOfWork, Client) = Nothing,
                                         Optional pick As Action(Of AddInvoiceItem) = Nothing) As InvoiceView
        Dim clientGUID = InvoiceViewTests.LogInAtPractice(dbName)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pt As New PaymentTypes(uow) With {.PaymentTypeGUID = typeGUID, .PaymentType = typeName, .Enabled = True}
            setUp?.Invoke(uow, uow.GetObjectByKey(Of Client)(clientGUID))
            uow.CommitChanges()
        End Using
        Dim form = InvoiceViewTests.OpenInvoices(clientGUID)
        InvoiceViewTests.Driving(Of AddInvoiceItem)(If(pick, Sub(d) d.btnAdd.PerformClick()), Sub() form.barbtnitmNewInvoice.PerformClick())
        Return form.InvMasterView.ctlInvoice
    End Function

    ' Add Payment, the payment type picked and OK clicked in PaymentProcessing; a claim's details are
    ' confirmed and its voucher not printed. Returns what was said.
    Private Shared Function Pay(view As InvoiceView, typeGUID As Guid) As List(Of String)
        Return Dialogs.Answer(Sub() view.btnNewPayment.PerformClick(), DialogResult.OK,
                              Sub(d)
                                  Dim p = TryCast(d, PaymentProcessing)
                                  If p Is Nothing Then
                                      d.DialogResult = If(TypeOf d Is PelvaRio.ClaimDetails, DialogResult.OK, DialogResult.Cancel)
                                      Return
                                  End If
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

    ' A client with a Medicare card and a referred appointment today; the practitioner's provider
    ' number at the Rooms; the MBS item, invoiced for that appointment, bulk-billed through the
    ' claiming service stand-in.
    <Fact>
    Public Sub BulkBillClaimIsLodgedAndPaysTheInvoice()
        Dim bulkBill As New Guid("22222222-2222-2222-2222-222222222223")
        Dim appt As Guid
        Try
            Using server = PartsTests.StartClaimingService()
                Dim view = InvoiceToPay("vellaLixTestPayBulkBill", bulkBill, "Bulk Bill",
                    Sub(uow, c)
                        c.DateOfBirth = New Date(1970, 5, 1) : c.MedicareNo = "2950 12345 1" : c.MedicareReferenceNumber = 1
                        Dim group As New MedicareAuthGroup(uow) With {.AuthGroupId = 4321, .AuthGroupName = "Practice", .AuthGroupActive = True}
                        Dim pd As New ProviderDetails(uow) With {.User = uow.GetObjectByKey(Of Users)(Global.My.MyApplication.CurrentUser.UserID), .ProviderNumber = "2447791K",
                            .Location = uow.FindObject(Of Locations)(Nothing), .MedicareAuthGroup = group, .Active = True}
                        Dim mbs As New MBS(uow) With {.ItemNum = "10960", .Description = "Physiotherapy health service", .Benefit85 = 55.35D}
                        Dim item As New Items(uow) With {.ItemCode = "10960", .ItemDescription = "Physiotherapy", .ItemSellPrice = 55.35D, .IsConsultationType = True}
                        Dim referral As New Referral(uow) With {.Client = c, .ReferralDate = Today.AddDays(-30), .Referrers = New Referrers(uow) With {.ReferrerProviderID = "2054321A"}}
                        appt = New Appointments(uow) With {.Client = c, .PractitionerID = Global.My.MyApplication.CurrentUser.UserID, .AppointmentDate = Today,
                            .AppointmentStartTime = Today.AddHours(9), .AppointmentEndTime = Today.AddHours(10), .AppointmentReferralGUID = referral, .AppointmentItemGUID = item}.AppointmentGUID
                    End Sub,
                    Sub(d)
                        d.gvAccountItems.FocusedRowHandle = Enumerable.Range(0, d.gvAccountItems.RowCount).Single(Function(r) CStr(d.gvAccountItems.GetRowCellValue(r, "ItemCode")) = "10960")
                        d.ddAppointments.EditValue = appt
                        d.btnAdd.PerformClick()
                    End Sub)
                Dim said = Pay(view, bulkBill)
                Assert.Equal("PaymentProcessing", said(0))
                Assert.Contains(said, Function(m) m.StartsWith("Medicare Online Result Information (BulkBill): ") AndAlso m.Contains("ClaimID: 1000"))
                Dim payments As GeneralLedger() = Nothing
                Dim invoice = Stored(view, payments)
                Assert.Equal(55.35D, payments.Single().GLAmount)
                Assert.Equal(0D, invoice.InvoiceBalanceOwing)
                Dim claim = New XPCollection(Of MedicareClaimHistory)(invoice.Session).Single()
                Assert.Equal({"1000", "SUBMITTED"}, {claim.ClaimID, claim.ClaimStatus})
            End Using
        Finally
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

    ' A payment of 100 taken in the Invoices window with no invoice to put it on is the client's
    ' credit; with the permissions to edit invoices and refund, 40 of it is refunded in cash, dated yesterday.
    <Fact>
    Public Sub RefundOfPartOfACreditIsStoredAndLeavesTheRest()
        Dim cash = Guid.NewGuid()
        Try
            Dim clientGUID = InvoiceViewTests.LogInAtPractice("vellaLixTestRefund")
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim pt As New PaymentTypes(uow) With {.PaymentTypeGUID = cash, .PaymentType = "Cash", .Enabled = True, .Refundable = True}
                For Each granted In {Permission.EditInvoices, Permission.CanIssueRefunds}
                    Dim rp As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(1), .Permitted = True,
                                                             .Permissions = New Permissions(uow) With {.ID = granted, .PermissionName = granted.ToString()}}
                Next
                uow.CommitChanges()
            End Using
            Dim form = InvoiceViewTests.OpenInvoices(clientGUID)
            ' New Payment asks for the amount and method (PaymentProcessing), then says there is no
            ' invoice to put it on; Save keeps it.
            Dim said = Dialogs.Answer(Sub() form.barbtnitmNewPayment.PerformClick(), DialogResult.OK,
                                      Sub(d)
                                          Dim p = DirectCast(d, PaymentProcessing)
                                          p.ddPaymentType1.EditValue = cash
                                          p.txtAmount1.EditValue = 100D
                                          p.btnOK.PerformClick()
                                      End Sub)
            Assert.Equal(2, said.Count)
            Dim view = form.InvMasterView.ctlPayment
            view.btnSave.PerformClick()
            ' The saved payment picked again in the window's list of transactions.
            form.InvMasterView.LoadTransaction(view.Payment.GLGUID)
            said = Dialogs.Answer(Sub() view.btnRefund.PerformClick(), DialogResult.OK,
                                      Sub(d)
                                          Dim r = DirectCast(d, RefundProcessing)
                                          r.ddPaymentType1.EditValue = cash
                                          r.txtAmount1.EditValue = 40D
                                          r.dteDate.DateTime = Today.AddDays(-1)
                                          r.btnOK.PerformClick()
                                      End Sub)
            Assert.Equal({"RefundProcessing"}, said)
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim rows = New XPCollection(Of GeneralLedger)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Client.ClientGUID = ?", clientGUID)).ToList()
                Assert.Equal({CInt(TransactionType.Payment), CInt(TransactionType.Refund)}, rows.Select(Function(r) r.GLTransactionTypeID).OrderBy(Function(t) t))
                Dim refund = rows.Single(Function(r) r.GLTransactionTypeID = TransactionType.Refund)
                Assert.Equal({40D, Today.AddDays(-1)}, {refund.GLAmount, refund.GLTransactionDateTime.Date})
            End Using
            Assert.Equal(60D, view.AccountCredit)
        Finally
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

End Class
