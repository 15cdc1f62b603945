' Exercises vellaLix.Data's persistent classes through XPO, each test on a database of its own.
' UseNewDatabase makes that database, points the shared XpoDefault.DataLayer at it and clears
' PermissionsManager.CurrentUser, and every test calls it before anything else. Objects are made
' in one UOWBPA unit of work and committed, then read back in a second, so the checks see stored
' values. ApplyScript runs SQL scripts kept beside the data assembly where a test needs a view or
' permission rows that the classes alone do not create.
Imports CalteBex
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports vellaLix.Data

' vellaLix.Data's persistent classes, kept by the XPO stand-in in a database of the SQL Server
' stand-in, reached as the program's start does (Config.GetXPOConn, SchemaOnly).
Public Class DataTests

    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        ' SchemaOnly lets XPO add the tables of the persistent classes but not make the database
        ' itself, which is why CreateDatabase runs first. The data layer is process-wide, so each
        ' test's database replaces the last one's.
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly)
        ' Later tests set CurrentUser, and clearing it keeps one test's user from answering
        ' another test's permission checks.
        PermissionsManager.CurrentUser = Nothing
    End Sub

    ' Runs one of the scripts shipped beside vellaLix.Data (GO separates batches).
    Private Shared Sub ApplyScript(uow As Session, fileName As String)
        ' The scripts sit in the folder of the assembly holding Client. CodeBase is a file URI, so
        ' it goes through Uri.LocalPath to become a path.
        Dim scriptFile = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(Client).Assembly.CodeBase).LocalPath), fileName)
        ' With Multiline, ^ and $ match at line breaks, so only a line holding GO alone (spaces
        ' allowed) splits the text. GO is a batch separator for client tools, not SQL, so it is
        ' dropped.
        For Each batch In Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(scriptFile), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
            ' Blank pieces, such as the text after a final GO, are skipped rather than sent.
            If batch.Trim() <> "" Then uow.ExecuteNonQuery(batch)
        Next
    End Sub

    Private Shared Function NewClient(uow As UnitOfWork, first As String, last As String) As Client
        Return New Client(uow) With {.FirstName = first, .LastName = last, .ClientEntryTypeID = CEntryType.CurrentClient}
    End Function

    <Fact>
    Public Sub ClientWithAddressAndPhoneIsReadBack()
        UseNewDatabase("vellaLixTestDataClient")
        Dim id As Guid
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim mobile As New PhoneType(uow) With {.PhoneType_ = "Mobile", .IsMobilePhoneType = True}
            ' The state region is made inline and reaches the database in the same commit as the
            ' postcode that refers to it.
            Dim pc As New Postcode(uow) With {.Postcode_ = "2000", .Suburb = "Sydney", .StateRegion = New StateRegion(uow) With {.StateRegion = "NSW"}}
            Dim c = NewClient(uow, "Ann", "Lee")
            c.Addresses.Add(New Address(uow) With {.AddressLine1 = "1 Bay St", .Postcode = pc, .PrimaryAddress = True})
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0400 000 001", .PhoneType = mobile})
            ' The GUID is read before CommitChanges and still finds the client afterwards, so the
            ' key is set when the object is made, not by the save.
            id = c.ClientGUID
            uow.CommitChanges()
        End Using
        ' A second unit of work reads what was stored instead of reusing the objects the first one
        ' made.
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim c = uow.GetObjectByKey(Of Client)(id)
            Assert.Equal("Ann Lee", c.ClientFirstLastName)
            Assert.Equal("Lee, Ann", c.ClientLastFirstName)
            ' The single-line address is the first line, then a comma, then suburb, state and
            ' postcode separated by spaces.
            Assert.Equal("1 Bay St, Sydney NSW 2000", c.HomeAddress_SingleLine)
            Assert.Equal("0400 000 001", c.MobilePhoneNumbers)
            ' With False, each number is prefixed by its phone type and a colon.
            Assert.Equal("Mobile: 0400 000 001", c.PhoneNumbers(False))
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentOfClientIsFoundByDate()
        UseNewDatabase("vellaLixTestDataAppt")
        Dim day As New Date(2026, 3, 2)
        Dim id As Guid
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim c = NewClient(uow, "Bo", "Tan")
            Dim a As New Appointments(uow) With {.Client = c, .PractitionerID = 1, .AppointmentDate = day,
                .AppointmentStartTime = day.AddHours(9), .AppointmentEndTime = day.AddHours(10)}
            id = a.AppointmentGUID
            uow.CommitChanges()
        End Using
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            ' The criterion compares AppointmentDate exactly with day. It finds the appointment
            ' because its date was set to day with no time part, unlike the start and end times.
            Dim found As New XPCollection(Of Appointments)(uow, Appointments.Fields.AppointmentDate = New OperandValue(day))
            Assert.Equal(1, found.Count)
            Assert.Equal(id, found(0).AppointmentGUID)
            Assert.Equal("Bo Tan", found(0).Client.ClientFirstLastName)
        End Using
        ' The helper is called after both units of work are gone, and finds the same date by GUID
        ' alone.
        Assert.Equal(day, Utils.GetAppointmentDate(id))
    End Sub

    ' AppointmentBookView reads Changes after an edit: one entry per property, with the value
    ' loaded and the latest one; a save clears them.
    <Fact>
    Public Sub ChangesKeepTheLoadedValueUntilSaved()
        UseNewDatabase("vellaLixTestDataChanges")
        Dim id As Guid
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim a As New Appointments(uow) With {.PractitionerID = 1}
            id = a.AppointmentGUID
            uow.CommitChanges()
        End Using
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            ' Loaded fresh, the object holds the stored PractitionerID of 1, which PrevValue must
            ' report.
            Dim a = uow.GetObjectByKey(Of Appointments)(id)
            Assert.False(a.HasChanges())
            a.PractitionerID = 2
            a.PractitionerID = 3
            ' Two sets of one property fold into a single entry: PrevValue stays at the loaded 1
            ' while Value follows to 3.
            Dim chg = Assert.Single(a.Changes)
            Assert.Equal("PractitionerID", chg.PropertyName)
            Assert.Equal(1, CInt(chg.PrevValue))
            Assert.Equal(3, CInt(chg.Value))
            uow.CommitChanges()
            Assert.False(a.HasChanges())
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceTotalsComeFromItemsAndPayments()
        UseNewDatabase("vellaLixTestDataInvoice")
        Dim id As Guid
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim c = NewClient(uow, "Cy", "Ng")
            Dim inv As New GeneralLedger(uow) With {.Client = c, .GLTransactionTypeID = TransactionType.Invoice, .GLTransactionDateTime = Now}
            ' Expected totals: this item gives (100 − 10 + 9) × 2 = 198 and the next gives 50 × 1,
            ' so 248 in all. The 60 allocated below leaves 188.
            inv.InvoicesItems.Add(New InvoicesItems(uow) With {.InvoiceItemCode = "C1", .InvoiceItemSellPrice = 100, .ItemDiscount = 10, .ItemGSTAmount = 9, .ItemQuantity = 2})
            inv.InvoicesItems.Add(New InvoicesItems(uow) With {.InvoiceItemCode = "C2", .InvoiceItemSellPrice = 50, .ItemQuantity = 1})
            Dim pay As New GeneralLedger(uow) With {.Client = c, .GLTransactionTypeID = TransactionType.Payment, .GLAmount = 60}
            ' The allocation is what ties the payment to the invoice. It is added to no
            ' collection, yet the commit stores it because it was made in this unit of work.
            Dim alloc As New GeneralLedgerPayment(uow) With {.GLGUID = pay, .GLPaymentForGLGUID = inv, .AmountPaid = 60}
            id = inv.GLGUID
            uow.CommitChanges()
        End Using
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim inv = uow.GetObjectByKey(Of GeneralLedger)(id)
            Assert.Equal(2, inv.InvoicesItems.Count)
            Assert.Equal(248D, inv.InvoiceGrandTotal)
            Assert.Equal(188D, inv.InvoiceBalanceOwing)
            ' The client has no other invoice, so what it owes equals this invoice's balance.
            Assert.Equal(188D, inv.Client.BalanceOwing)
        End Using
    End Sub

    <Fact>
    Public Sub OutstandingBalanceViewGivesWhatTheClientOwes()
        UseNewDatabase("vellaLixTestDataOutstanding")
        Dim id As Guid
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim c = NewClient(uow, "Jo", "Ma")
            Dim inv As New GeneralLedger(uow) With {.Client = c, .GLTransactionTypeID = TransactionType.Invoice}
            inv.InvoicesItems.Add(New InvoicesItems(uow) With {.InvoiceItemSellPrice = 80, .ItemQuantity = 1})
            ' The payment has no GLAmount of its own. The expected 50 is the 80 item less the 30
            ' allocated.
            Dim pay As New GeneralLedger(uow) With {.Client = c, .GLTransactionTypeID = TransactionType.Payment}
            Dim alloc As New GeneralLedgerPayment(uow) With {.GLGUID = pay, .GLPaymentForGLGUID = inv, .AmountPaid = 30}
            id = c.ClientGUID
            uow.CommitChanges()
        End Using
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            ' vwOutstandingBalance is created by Views.sql, not by XPO's schema, so the script is
            ' applied before the query.
            ApplyScript(uow, "Views.sql")
            ' As AppointmentBookPresenter reads it.
            Dim rows = uow.GetObjectsFromQuery(Of vwOutstandingBalance)("SELECT * FROM vwOutstandingBalance")
            ' Single also fails if the view gives the client more than one row.
            Assert.Equal(50D, rows.Single(Function(r) r.ClientGUID = id).Outstanding)
        End Using
    End Sub

    <Fact>
    Public Sub HasPermissionAnswersFromTheUsersRole()
        UseNewDatabase("vellaLixTestDataPermission")
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            ' Permissions.sql supplies the Permissions rows fetched below by the integer value of
            ' each Permission member.
            ApplyScript(uow, "Permissions.sql")
            Dim reception As New Role(uow) With {.Role = "Reception"}
            Dim refunds = uow.GetObjectByKey(Of Permissions)(CInt(Permission.CanIssueRefunds))
            Dim invoices = uow.GetObjectByKey(Of Permissions)(CInt(Permission.EditInvoices))
            reception.RolePermissions.Add(New RolePermissions(uow) With {.Permissions = refunds, .Permitted = True})
            reception.RolePermissions.Add(New RolePermissions(uow) With {.Permissions = invoices, .Permitted = False})
            ' The role is committed before the user is made, and the user refers to it only
            ' through the number in RoleID.
            uow.CommitChanges()
            Dim u As New Users(uow) With {.UserFirstName = "Di", .UserLastName = "Ho", .RoleID = reception.RoleID, .UserEnabled = True}
            uow.CommitChanges()
            ' With no current user, as UseNewDatabase leaves it, HasPermission answers False even
            ' for a right the role grants.
            Assert.False(PermissionsManager.HasPermission(Permission.CanIssueRefunds))
            PermissionsManager.CurrentUser = u
        End Using
        ' Once the user is set, the answers follow the role's rows. Permitted True gives True and
        ' Permitted False gives False. A permission the role has no row for also gives False.
        Assert.True(PermissionsManager.HasPermission(Permission.CanIssueRefunds))
        Assert.False(PermissionsManager.HasPermission(Permission.EditInvoices))
        Assert.False(PermissionsManager.HasPermission(Permission.UserAdmin))
    End Sub

    <Fact>
    Public Sub ClientListHoldsOnlyClientsTheUserHasAccessTo()
        UseNewDatabase("vellaLixTestDataAccess")
        Using uow As New UOWBPA(XpoDefault.DataLayer)
            Dim u As New Users(uow) With {.UserFirstName = "Ed", .UserLastName = "Fox", .RoleID = 9}
            Dim seen = NewClient(uow, "Fay", "Go")
            NewClient(uow, "Gus", "Hu")
            uow.CommitChanges()
            seen.ClientAccess.Add(New ClientAccess(uow) With {.User = u, .Demographics = 1})
            uow.CommitChanges()
            PermissionsManager.CurrentUser = u
            ' With all five arguments False, the list holds only the client that has an access row
            ' for the current user, and the other client is left out.
            Dim list = PermissionsManager.ClientList(False, False, False, False, False)
            Assert.Equal({"Fay Go"}, list.Select(Function(c) c.ClientFirstLastName).ToArray())
            Assert.True(PermissionsManager.CanAccessClient(seen.ClientGUID))
        End Using
    End Sub

End Class
