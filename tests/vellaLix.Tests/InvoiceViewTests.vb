Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' InvoiceView as the program opens it: the Invoices window (InvoiceMasterForm with its
' InvoiceMasterView) from the main window's ribbon, a client picked, a new invoice.
Public Class InvoiceViewTests

    ' Runs action; each dialog of type T that it opens is handled by the user's steps in act.
    Private Shared Sub Driving(Of T As Form)(act As Action(Of T), action As Action)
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
            timer.Dispose()
        End Try
    End Sub

    ' An invoice template in the layout format the report designer saves: one line per item and
    ' the invoice's total.
    Private Shared Function WriteTemplate() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "vellaLixTestInvoice.repx")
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

    ' A practice with its rooms, a client and an item, the invoicing permission for the role, and
    ' the tables and views an installed database has (the tables of the persistent classes, then
    ' Views.sql over them).
    Friend Shared Function LogInAtPractice(dbName As String) As Guid
        ProgramStart.LogIn(dbName)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim invoicing As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(1), .Permitted = True,
                                                             .Permissions = New Permissions(uow) With {.ID = 2000, .PermissionName = "Invoices"}}
            Dim rooms As New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            Dim item As New Items(uow) With {.ItemCode = "C1", .ItemDescription = "Consultation", .ItemSellPrice = 120}
            Dim c As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
            uow.CommitChanges()
            For Each t In GetType(Client).Assembly.GetTypes().Where(Function(x) GetType(PersistentBase).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
                Dim ci = uow.GetClassInfo(t)
                If ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing AndAlso Not ci.TableName.StartsWith("vw") Then uow.GetObjects(ci, Nothing, Nothing, 1, False, True)
            Next
            Dim views = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Client).Assembly.CodeBase).LocalPath), "Views.sql")
            For Each batch In Text.RegularExpressions.Regex.Split(File.ReadAllText(views), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If batch.Trim() <> "" Then uow.ExecuteNonQuery(batch)
            Next
            Return c.ClientGUID
        End Using
    End Function

    ' The main window as the start shows it: the splash up, My.MyApplication's own MainForm.
    Friend Shared Function ShowMainForm() As MainForm
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Dim splash As New SplashScreen
        splash.Show()
        Dim main = Global.My.MyProject.Forms.MainForm
        Assert.Empty(Dialogs.Answer(Sub() main.Show()))
        Return main
    End Function

    ' The Invoices window from the main window's ribbon, with the client picked.
    Private Shared Function OpenInvoices(clientGUID As Guid) As InvoiceMasterForm
        ShowMainForm().barbtnitmInvoices.PerformClick()
        Dim form = DirectCast(Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm)
        form.baritmClient1.EditValue = clientGUID
        Return form
    End Function

    Friend Shared Sub CloseMainForm()
        Dim main = Global.My.MyProject.Forms.MainForm
        main.RemoveCloseDownHandlers()
        main.Close()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub NewInvoiceTakesAnItemIsSavedIssuedAndPrintsItsItemsAndTotal()
        Dim clientGUID = LogInAtPractice("vellaLixTestInvoiceView")
        Global.My.MyApplication.MPS.InvoiceFile = WriteTemplate()
        Dim printer = Path.Combine(Path.GetTempPath(), "vellaLixTestInvoicePrinter")
        If Directory.Exists(printer) Then Directory.Delete(printer, True)
        Environment.SetEnvironmentVariable("DX_PRINTER_DIR", printer)
        Try
            Dim form = OpenInvoices(clientGUID)
            ' New Invoice opens the add-item dialog; the user picks the item and clicks Add.
            Driving(Of AddInvoiceItem)(Sub(d) d.btnAdd.PerformClick(), Sub() form.barbtnitmNewInvoice.PerformClick())
            Dim view = form.InvMasterView.ctlInvoice
            view.btnSave.PerformClick()
            Dim glGUID = view.Invoice.GLGUID
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Dim saved = uow.GetObjectByKey(Of GeneralLedger)(glGUID)
                Assert.Equal("Consultation", saved.InvoicesItems.Single().InvoiceItemDescription)
                Assert.Equal(120D, saved.InvoiceGrandTotal)
                Assert.Equal(CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Draft), saved.InvoiceStatus)
            End Using

            ' Change Status: the user picks Awaiting Payment and clicks OK.
            Driving(Of InvoiceStatusView)(Sub(d)
                                              d.rgrpStatus.EditValue = CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Outstanding)
                                              d.btnOK.PerformClick()
                                          End Sub, Sub() view.btnChangeStatus.PerformClick())
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Assert.Equal(CInt(MPPresenter.ApplicationEnums.InvoiceStatus.Outstanding), uow.GetObjectByKey(Of GeneralLedger)(glGUID).InvoiceStatus)
            End Using

            Dialogs.Answer(Sub() view.btnPrint.PerformClick(), DialogResult.Yes)
            Dim printed = File.ReadAllText(Directory.GetFiles(printer).Single())
            Assert.Contains("Consultation", printed)
            Assert.Contains("Total 120.00", printed)
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class
