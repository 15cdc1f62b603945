' Runs program forms and reports against a database named by each test. ProgramStart logs in, the
' test commits its data through XPO's default data layer, and then it works a search form, a
' summary report and an outstanding-invoices report and checks what they show. Dialogs.Answer
' wraps UI actions so that any modal window they open is closed, and an empty result means none
' appeared.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The missing 001 forms of issue 21, behind the licence check (ProgramStart).
Public Class FormsTests

    <Fact>
    Public Sub ClientSearchFindsAClientByLastNameAndOpensIt()
        ProgramStart.LogInAtRooms("vellaLixTestFormsSearch")
        Dim clientGUID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Ava", .LastName = "Lindqvist", .ClientEntryTypeID = CEntryType.CurrentClient}
            ' The second client's last name is the start of the first's. One row back shows that
            ' searching the longer name does not also match the shorter one.
            Dim other As New Client(uow) With {.FirstName = "Ben", .LastName = "Lind", .ClientEntryTypeID = CEntryType.CurrentClient}
            uow.CommitChanges()
            clientGUID = c.ClientGUID
        End Using

        ' Both windows are disposed when the block ends, even if an assertion fails.
        Using main = ProgramStart.ShowMainForm(), search As New ClientSearch
            search.Show()
            Dim control = search.ClientSearchControlNew1
            control.RadioGroupSelectedIndex = MPPresenter.ClientSearchPresenterNew.SearchByOption.NAME
            control.teSearch.Text = "Lindqvist"
            ' Clicking the edit's first button runs the search, and an empty list from Answer
            ' means no dialog opened.
            Assert.Empty(Dialogs.Answer(Sub() control.teSearch.PerformClick(control.teSearch.Properties.Buttons(0))))
            Assert.Equal(1, control.ResultGridView.RowCount)
            Dim found = CType(control.ResultGridView.GetRowCellValue(0, "ClientGUID"), Guid)
            Assert.Equal(clientGUID, found)

            ' The result's View/Edit link (repoClientRecordHLE).
            Assert.Empty(Dialogs.Answer(Sub() ClientSearchControlNew.GoToClient(found, search)))
            ' If no form of that name is open, the lookup gives Nothing and the next line fails.
            Dim clientForm = DirectCast(System.Windows.Forms.Application.OpenForms("ClientForm"), ClientForm)
            Assert.Equal(clientGUID, clientForm.cControl.ClientGUID)
            ' Opening the client hides the search form rather than closing it.
            Assert.False(search.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentSummaryCountsEachPractitionersAppointmentsInTheRange()
        ProgramStart.LogIn("vellaLixTestFormsApptSummary")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim day = New Date(2026, 3, 10)
            ' Practitioner 1 has appointments on day, on day + 5 (cancelled) and on day + 40,
            ' which falls after the report's end. Practitioner 2 has one on day + 1 that is
            ' neither arrived nor cancelled.
            For Each a In {New With {.User = 1, .On = day, .Cancelled = False, .Arrived = True},
                           New With {.User = 1, .On = day.AddDays(5), .Cancelled = True, .Arrived = False},
                           New With {.User = 1, .On = day.AddDays(40), .Cancelled = False, .Arrived = True},
                           New With {.User = 2, .On = day.AddDays(1), .Cancelled = False, .Arrived = False}}
                Dim appt As New Appointments(uow) With {.PractitionerID = a.User, .AppointmentDate = a.On, .AppointmentStartTime = a.On.AddHours(9),
                                                        .AppointmentEndTime = a.On.AddHours(10), .AppointmentCancelled = a.Cancelled, .AppointmentArrived = a.Arrived}
            Next
            uow.CommitChanges()
        End Using

        Using report As New AppointmentSummaryReport
            report.StartDate = New Date(2026, 3, 1)
            report.EndDate = New Date(2026, 3, 31)
            ' Rows are keyed by PractitionerID, and ToDictionary throws if a practitioner appears
            ' twice, so each practitioner must have one summary row.
            Dim rows = report.GetSummary().Rows.Cast(Of DataRow).ToDictionary(Function(r) CInt(r("PractitionerID")))
            Assert.Equal(2, rows.Count)
            Assert.Equal("Default User", rows(1)("Practitioner"))
            ' Practitioner 1 counts 2 appointments in range, the cancelled one included, with 1
            ' arrived and 1 cancelled. The appointment past the range is not counted.
            Assert.Equal({2, 1, 1}, {CInt(rows(1)("Appointments")), CInt(rows(1)("Attended")), CInt(rows(1)("Cancelled"))})
            Assert.Equal({1, 0, 0}, {CInt(rows(2)("Appointments")), CInt(rows(2)("Attended")), CInt(rows(2)("Cancelled"))})
        End Using
    End Sub

    ' An invoice (transaction type 2) of one item dated today, with a payment of paidAmount against it.
    Private Shared Function NewInvoice(uow As UnitOfWork, client As Client, total As Decimal, paidAmount As Decimal) As Guid
        ' The invoice's GLAmount is set to the total directly, alongside one item at that price.
        Dim invoice As New GeneralLedger(uow) With {.GLGUID = Guid.NewGuid, .Client = client, .GLTransactionTypeID = 2, .GLTransactionDateTime = Now, .GLAmount = total}
        Dim item As New InvoicesItems(uow) With {.InvoiceItemGUID = Guid.NewGuid, .GeneralLedger = invoice, .InvoiceItemCode = "C1", .InvoiceItemSellPrice = total, .ItemQuantity = 1}
        ' With nothing paid, no payment or allocation is made at all.
        If paidAmount <> 0 Then
            Dim payment As New GeneralLedger(uow) With {.GLGUID = Guid.NewGuid, .Client = client, .GLTransactionTypeID = 1, .GLTransactionDateTime = Now, .GLAmount = paidAmount}
            Dim paid As New GeneralLedgerPayment(uow) With {.GeneralLedgerPaymentGUID = Guid.NewGuid, .GLGUID = payment, .GLPaymentForGLGUID = invoice, .AmountPaid = paidAmount}
        End If
        Return invoice.GLGUID
    End Function

    <Fact>
    Public Sub OutstandingInvoicesListsAnUnpaidInvoiceAndNotAPaidOne()
        ProgramStart.LogIn("vellaLixTestFormsOutstanding")
        Dim unpaid, partPaid, paid As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
            ' Expected balances: 100 unpaid stays 100, and 80 with 30 paid leaves 50. The 50 paid
            ' in full leaves nothing and must not be listed.
            unpaid = NewInvoice(uow, c, 100, 0)
            partPaid = NewInvoice(uow, c, 80, 30)
            paid = NewInvoice(uow, c, 50, 50)
            uow.CommitChanges()
        End Using

        Using report As New OutstandingInvoices
            ' All three invoices are dated now, so a range of today alone takes them in.
            report.RunReport(Date.Today, Date.Today)
            Dim rows = report.ReportData.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CType(r("GLGUID"), Guid))
            Assert.Equal(2, rows.Count)
            Assert.Equal(100D, CDec(rows(unpaid)("Outstanding")))
            Assert.Equal(50D, CDec(rows(partPaid)("Outstanding")))
            Assert.False(rows.ContainsKey(paid))
        End Using
    End Sub

End Class
