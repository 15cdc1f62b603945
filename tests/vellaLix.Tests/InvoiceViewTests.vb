' Works the Invoices window as a user would, from the main window's ribbon. LogInAtPractice logs
' in to a fresh database and adds an item, a client and an invoicing permission, and OpenInvoices
' opens the window and picks the client. Driving and Dialogs.Answer answer the modal windows each
' click opens. Print output goes to the folder named by DX_PRINTER_DIR, which EmptyPrinterFolder
' removes first so that a test can read the one file printed or see that none was. Each test
' clears that variable and closes the main window in Finally.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' InvoiceView as the program opens it: the Invoices window (InvoiceMasterForm with its
' InvoiceMasterView) from the main window's ribbon, a client picked, a new invoice.
Public Class InvoiceViewTests

    ' Runs action; each dialog of type T that it opens is handled by the user's steps in act.
    Friend Shared Sub Driving(Of T As Form)(act As Action(Of T), action As Action)
        ' This is the Windows Forms timer, whose ticks run on the UI thread inside a modal
        ' dialog's message loop. act runs on every tick for every visible modal T, so it must
        ' close the dialog or it is called again 100 ms later.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of T)().Where(Function(w) w.Modal AndAlso w.Visible).ToList()
                                       act(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposing stops the ticks even when action throws, so no later dialog is answered by
            ' this act.
            timer.Dispose()
        End Try
    End Sub

    ' An invoice template in the layout format the report designer saves: one line per item and
    ' the invoice's total.
    Private Shared Function WriteTemplate() As String
        ' The path is fixed, so each call overwrites the previous template.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "vellaLixTestInvoice.repx")
        ' The detail band prints each item's description and its total to two places. The footer
        ' sums ItemTotal over the whole report as a running summary formatted as Total with two
        ' places, which is what the print test looks for.
        File.WriteAllText(path,
            "<XtraReportsLayoutSerializer ControlType=""vellaLix.UI.InvoiceTemplate"" Name=""InvoiceTemplate"" DataMember=""InvoiceItems""><Bands>" &
            "<Item1 ControlType=""DetailBand"" Name=""Detail""><Controls>" &
            "<Item1 ControlType=""XRLabel"" Name=""ItemDescriptionValue""><DataBindings><Item1 PropertyName=""Text"" DataMember=""InvoiceItems.InvoiceItemDescription"" /></DataBindings></Item1>" &
            "<Item2 ControlType=""XRLabel"" Name=""ItemTotalAmount"" LocationFloat=""300, 0""><DataBindings><Item1 PropertyName=""Text"" DataMember=""InvoiceItems.ItemTotal"" FormatString=""{0:0.00}"" /></DataBindings></Item2>" &
            "</Controls></Item1>" &
            "<Item2 ControlType=""ReportFooterBand"" Name=""ReportFooter""><Controls>" &
            "<Item1 ControlType=""XRLabel"" Name=""TotalAmountDue""><DataBindings><Item1 PropertyName=""Text"" DataMember=""InvoiceItems.ItemTotal"" FormatString=""Total {0:0.00}"" /></DataBindings><Summary Running=""Report"" Func=""Sum"" /></Item1>" &
            "</Controls></Item2></Bands></XtraReportsLayoutSerializer>")
        Return path
    End Function

    ' The practice of ProgramStart.LogInAtRooms with a client, an item, and the invoicing
    ' permission for the role.
    Friend Shared Function LogInAtPractice(dbName As String) As Guid
        ProgramStart.LogInAtRooms(dbName)
        ' The startup wizard is turned off before any test opens the main window.
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' Role 1 is given a permission made here and marked Permitted.
            Dim invoicing As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(1), .Permitted = True,
                                                             .Permissions = New Permissions(uow) With {.ID = 2000, .PermissionName = "Invoices"}}
            ' At 120 an item, two consultations make the 240 the print test expects.
            Dim item As New Items(uow) With {.ItemCode = "C1", .ItemDescription = "Consultation", .ItemSellPrice = 120}
            Dim c As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
            uow.CommitChanges()
            Return c.ClientGUID
        End Using
    End Function

    Friend Shared Sub CloseMainForm()
        ProgramStart.CloseMainForm(Global.My.MyProject.Forms.MainForm)
    End Sub

    ' The Invoices window from the main window's ribbon, with the client picked.
    Friend Shared Function OpenInvoices(clientGUID As Guid) As InvoiceMasterForm
        ' Clicking the ribbon's Invoices button opens InvoiceMasterForm, which is then found by
        ' its form name.
        ProgramStart.ShowMainForm().barbtnitmInvoices.PerformClick()
        Dim form = DirectCast(Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm)
        ' Setting the client box's EditValue picks the client as a user's choice would.
        form.baritmClient1.EditValue = clientGUID
        Return form
    End Function

    ' The stand-in printer's folder (DX_PRINTER_DIR), empty.
    Private Shared Function EmptyPrinterFolder() As String
        Dim printer = Path.Combine(Path.GetTempPath(), "vellaLixTestInvoicePrinter")
        ' The folder is deleted, not emptied, and is not made again, so a test that prints nothing
        ' can check that it does not exist.
        If Directory.Exists(printer) Then Directory.Delete(printer, True)
        Environment.SetEnvironmentVariable("DX_PRINTER_DIR", printer)
        Return printer
    End Function

    <Fact>
    Public Sub NewInvoiceTakesAnItemIsSavedIssuedAndPrintsItsItemsAndTotal()
        Dim clientGUID = LogInAtPractice("vellaLixTestInvoiceView")
        Global.My.MyApplication.MPS.InvoiceFile = WriteTemplate()
        Dim printer = EmptyPrinterFolder()
        Try
            Dim form = OpenInvoices(clientGUID)
            ' New Invoice opens the add-item dialog, and so does Add Item: each time the user picks
            ' the consultation and clicks Add.
            Dim view = form.InvMasterView.ctlInvoice
            ' Both clicks run inside Driving so that each add-item dialog they open is answered
            ' while it is modal, which leaves the invoice with two items.
            Driving(Of AddInvoiceItem)(Sub(d) d.btnAdd.PerformClick(), Sub()
                                                                          form.barbtnitmNewInvoice.PerformClick()
                                                                          view.btnAddNewItem.PerformClick()
                                                                      End Sub)
            ' Saving writes the invoice, whose key is then read back from the view.
            view.btnSave.PerformClick()
            Dim glGUID = view.Invoice.GLGUID
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim saved = uow.GetObjectByKey(Of GeneralLedger)(glGUID)
                Assert.Equal({"Consultation", "Consultation"}, saved.InvoicesItems.Select(Function(i) i.InvoiceItemDescription))
                Assert.Equal(240D, saved.InvoiceGrandTotal)
                ' A newly saved invoice is expected to be in Draft status.
                Assert.Equal(CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Draft), saved.InvoiceStatus)
            End Using

            ' Change Status: the user picks Awaiting Payment and clicks OK.
            Driving(Of InvoiceStatusView)(Sub(d)
                                              ' The radio group takes the Outstanding status as an
                                              ' integer, the same form the stored InvoiceStatus is
                                              ' compared in.
                                              d.rgrpStatus.EditValue = CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Outstanding)
                                              d.btnOK.PerformClick()
                                          End Sub, Sub() view.btnChangeStatus.PerformClick())
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Assert.Equal(CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Outstanding), uow.GetObjectByKey(Of GeneralLedger)(glGUID).InvoiceStatus)
            End Using

            ' Yes answers whatever the print asks. The printer folder must then hold exactly one
            ' file, or Single throws.
            Dialogs.Answer(Sub() view.btnPrint.PerformClick(), DialogResult.Yes)
            Dim printed = File.ReadAllText(Directory.GetFiles(printer).Single())
            Assert.Contains("Consultation", printed)
            Assert.Contains("Total 240.00", printed)
        Finally
            Environment.SetEnvironmentVariable("DX_PRINTER_DIR", Nothing)
            CloseMainForm()
        End Try
    End Sub

    ' With no invoice template chosen in Options > Invoices, Print says so and prints nothing.
    <Fact>
    Public Sub PrintWithoutAnInvoiceTemplateAsksForOneAndPrintsNothing()
        Dim clientGUID = LogInAtPractice("vellaLixTestInvoiceNoTemplate")
        Global.My.MyApplication.MPS.InvoiceFile = ""
        Dim printer = EmptyPrinterFolder()
        Try
            Dim form = OpenInvoices(clientGUID)
            Driving(Of AddInvoiceItem)(Sub(d) d.btnAdd.PerformClick(), Sub() form.barbtnitmNewInvoice.PerformClick())
            Dim said = Dialogs.Answer(Sub() form.InvMasterView.ctlInvoice.btnPrint.PerformClick())
            Assert.Equal({"No default Invoice Selected: Please select a default Invoice in 'Options > Invoices' before continuing"}, said)
            ' EmptyPrinterFolder deleted the folder, so its absence means nothing was written.
            Assert.False(Directory.Exists(printer))
        Finally
            Environment.SetEnvironmentVariable("DX_PRINTER_DIR", Nothing)
            CloseMainForm()
        End Try
    End Sub

    ' With "confirm the invoice printed" on (Options > Invoices), Print asks; Yes marks the invoice
    ' printed, as the Invoices window's list shows.
    <Fact>
    Public Sub PrintAsksWhetherTheInvoicePrintedAndYesMarksItPrinted()
        Dim clientGUID = LogInAtPractice("vellaLixTestInvoicePrinted")
        ' Turning this database option on is what makes Print ask the question checked below.
        CalteBex.Config.setDBOptionValue("ConfirmInvoicePrintedOK", "True")
        Global.My.MyApplication.MPS.InvoiceFile = WriteTemplate()
        EmptyPrinterFolder()
        Try
            Dim form = OpenInvoices(clientGUID)
            Driving(Of AddInvoiceItem)(Sub(d) d.btnAdd.PerformClick(), Sub() form.barbtnitmNewInvoice.PerformClick())
            Dim said = Dialogs.Answer(Sub() form.InvMasterView.ctlInvoice.btnPrint.PerformClick(), DialogResult.Yes)
            Assert.Equal({"Invoice Print Confirmation: Please confirm - Did the Invoice print successfully?"}, said)
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                ' The flag is checked in a fresh unit of work, so it was saved and not just set on
                ' the view's object.
                Assert.True(uow.GetObjectByKey(Of GeneralLedger)(form.InvMasterView.ctlInvoice.Invoice.GLGUID).InvoicePrinted)
            End Using
            ' The list in the Invoices window also carries the flag, on its first row.
            Assert.Equal(True, form.InvMasterView.gvTransactions.GetRowCellValue(0, "InvoicePrinted"))
        Finally
            Environment.SetEnvironmentVariable("DX_PRINTER_DIR", Nothing)
            CloseMainForm()
        End Try
    End Sub

End Class
