' Builds export tables from the practice database and pushes their rows into an AccountRight
' company file through the MYOB SDK. The Get functions read XPO data into DataTables whose column
' names are the keys the Export functions read back, so a table from GetItemSales feeds
' ExportItemSales and so on, possibly after editing in a grid. Every export goes through Export,
' which first calls ConnectToMYOB. The configuration, credentials and company file that the
' connection caches in module fields are shared by all later calls until ClearData drops them.
' mpSettings must be set before connecting, and progress lines go to MYOBNotificationDelegate when
' one is assigned.
Imports DevExpress.Xpo
Imports MYOB.AccountRight.SDK
Imports MYOB.AccountRight.SDK.Contracts
Imports MYOB.AccountRight.SDK.Contracts.Version2.Contact
Imports MYOBAccount = MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger.Account
Imports TaxCode = MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger.TaxCode
Imports Item = MYOB.AccountRight.SDK.Contracts.Version2.Inventory.Item
Imports MYOB.AccountRight.SDK.Contracts.Version2.Sale
Imports vellaLix.Data
Imports vellaLix.MPPresenter

''' <summary>
''' The MYOB AccountRight export: the practice's clients, items, item sales and payments as
''' tables (the grid of MYOBExports, one column per MYOB import field), and their export into
''' the company file that the settings name (MYOBUri, MYOBFileID, MYOBUsername, MYOBPassword).
''' </summary>
Public Module MYOBAPI

    ''' <summary>
    ''' Receives one progress or error line at a time through Notify.
    ''' </summary>
    Public Delegate Sub MYOBNotification(notes As String)

    ''' <summary>
    ''' Must be assigned before ConnectToMYOB; supplies the server address, the company file ID and
    ''' name, and the login.
    ''' </summary>
    Public mpSettings As MPSettings
    Public AppLoggedInUser As Users
    ''' <summary>
    ''' Day-first pattern that RowDate uses when a date cell holds text rather than a Date.
    ''' </summary>
    Public DateFormat As String = "dd/MM/yyyy"
    Public MYOBNotificationDelegate As MYOBNotification
    ''' <summary>
    ''' Set only by ConnectToMYOB, and cleared by ClearData or a failed connect; together with
    ''' _companyFile it lets later connects return at once.
    ''' </summary>
    Public MYOBConnected As Boolean
    Public MYOBFinancialYear As Integer
    Public _companyFile As CompanyFile
    Public MYOBTaxcodes As PagedCollection(Of TaxCode)
    Public MYOBAccounts As PagedCollection(Of MYOBAccount)

    ''' <summary>
    ''' Built by ConnectToMYOB and used by every export service.
    ''' </summary>
    Private _configuration As ApiConfiguration
    Private _credentials As CompanyFileCredentials

    ''' <summary>
    ''' Opens the company file of the settings and reads its tax codes and accounts. False when
    ''' the file can't be found or the login is refused (the reason goes to the notification
    ''' when showErrors).
    ''' </summary>
    Public Function ConnectToMYOB(showErrors As Boolean) As Boolean
        ' No server call is made when already connected, so a changed MYOBFileID or login in the
        ' settings takes effect only after ClearData.
        If MYOBConnected AndAlso _companyFile IsNot Nothing Then Return True
        Try
            ' An empty MYOBUri falls back to a built-in local address.
            _configuration = New ApiConfiguration(If(String.IsNullOrEmpty(mpSettings.MYOBUri), "http://localhost:8080/accountright", mpSettings.MYOBUri))
            ' Lists the server's company files and picks the one whose Id text equals MYOBFileID,
            ' ignoring case; no match yields Nothing.
            _companyFile = New MYOB.AccountRight.SDK.Services.CompanyFileService(_configuration).GetRange().FirstOrDefault(Function(f) f.Id.ToString.Equals(mpSettings.MYOBFileID, StringComparison.OrdinalIgnoreCase))
            ' Thrown as the SDK's own exception type, so the Catch below handles a missing file
            ' the same way as a communication failure.
            If _companyFile Is Nothing Then Throw New ApiCommunicationException("The MYOB company file " & mpSettings.MYOBFileName & " can't be found.")
            _credentials = New CompanyFileCredentials(mpSettings.MYOBUsername, mpSettings.MYOBPassword)
            ' Tax codes and accounts are read with the login; MYOBConnected is set only after both
            ' reads succeed.
            MYOBTaxcodes = New MYOB.AccountRight.SDK.Services.GeneralLedger.TaxCodeService(_configuration).GetRange(_companyFile, Nothing, _credentials)
            MYOBAccounts = New MYOB.AccountRight.SDK.Services.GeneralLedger.AccountService(_configuration).GetRange(_companyFile, Nothing, _credentials)
            MYOBFinancialYear = _companyFile.CurrentFinancialYear
            MYOBConnected = True
        Catch ex As ApiCommunicationException
            MYOBConnected = False
            If showErrors Then Notify(ex.Message)
        End Try
        Return MYOBConnected
    End Function

    ''' <summary>
    ''' Forgets the company file and what was read from it.
    ''' </summary>
    Public Sub ClearData()
        ' _configuration is left as it is; the next ConnectToMYOB builds a new one anyway.
        _companyFile = Nothing
        _credentials = Nothing
        MYOBTaxcodes = Nothing
        MYOBAccounts = Nothing
        MYOBFinancialYear = 0
        MYOBConnected = False
    End Sub

#Region "Data"

    ''' <summary>
    ''' Column types follow the name: Date is DateTime; Selling Price, Price, Quantity, Total and
    ''' Amount are Decimal; any other name is String. For example, NewTable("Date", "Memo") gives a
    ''' DateTime column and a String column.
    ''' </summary>
    Private Function NewTable(ParamArray columns As String()) As DataTable
        Dim table As New DataTable
        For Each c In columns
            Dim type As Type = GetType(String)
            If c = "Date" Then type = GetType(DateTime)
            If c = "Selling Price" OrElse c = "Price" OrElse c = "Quantity" OrElse c = "Total" OrElse c = "Amount" Then type = GetType(Decimal)
            table.Columns.Add(c, type)
        Next
        Return table
    End Function

    ''' <summary>
    ''' A fresh unit of work on the default XPO data layer; each Get function disposes of its own
    ''' through Using.
    ''' </summary>
    Private Function Session() As UnitOfWork
        Return New UnitOfWork(XpoDefault.DataLayer)
    End Function

    ''' <summary>
    ''' Returns {last name, first name}; an unknown user ID yields two empty strings, so callers can
    ''' read sp(0) and sp(1) without checks.
    ''' </summary>
    Private Function UserName(uow As UnitOfWork, userID As Integer) As String()
        Dim u = uow.GetObjectByKey(Of Users)(userID)
        If u Is Nothing Then Return {"", ""}
        Return {u.UserLastName, u.UserFirstName}
    End Function

    ''' <summary>
    ''' An empty string when the GST code record is not found.
    ''' </summary>
    Private Function TaxCodeOf(uow As UnitOfWork, gstCodeGUID As Guid) As String
        Dim g = uow.GetObjectByKey(Of GSTCode)(gstCodeGUID)
        Return If(g Is Nothing, "", g.GSTCode_)
    End Function

    ''' <summary>
    ''' The clients with a client ID (the Card ID in MYOB).
    ''' </summary>
    Public Function GetCustomers() As DataTable
        Dim table = NewTable("Card ID", "Last Name", "First Name", "Address", "Phone", "Email")
        Using uow = Session()
            For Each c In New XPCollection(Of Client)(uow)
                ' Clients without a FriendlyClientID are left out, because the Card ID is what
                ' ExportCustomers matches against MYOB's DisplayIDs.
                If String.IsNullOrEmpty(c.FriendlyClientID) Then Continue For
                ' The primary email if there is one, otherwise the first listed, otherwise an
                ' empty cell.
                Dim email = c.Emails.FirstOrDefault(Function(e) e.PrimaryEmail)
                If email Is Nothing Then email = c.Emails.FirstOrDefault
                table.Rows.Add(c.FriendlyClientID, c.LastName, c.FirstName, c.HomeAddress_SingleLine, c.PrimaryPhone, If(email Is Nothing, "", email.EmailAddress))
            Next
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The active products and services.
    ''' </summary>
    Public Function GetItems() As DataTable
        Dim table = NewTable("Item Number", "Item Name", "Selling Price", "GST Code", "Income Acct")
        Using uow = Session()
            For Each i In New XPCollection(Of Items)(uow)
                If i.ItemInactive Then Continue For
                ' The Income Acct cell is the linked account's code, or empty when that account is
                ' not found.
                Dim acct = uow.GetObjectByKey(Of vellaLix.Data.Account)(i.AccountGUID)
                table.Rows.Add(i.ItemCode, i.ItemDescription, i.ItemSellPrice, TaxCodeOf(uow, i.GSTCodeGUID), If(acct Is Nothing, "", acct.AccountCode))
            Next
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The lines of the invoices dated in the range, one row per invoice line.
    ''' </summary>
    Public Function GetItemSales(FromDate As Date, ToDate As Date) As DataTable
        Dim table = NewTable("Card ID", "Co./Last Name", "First Name", "Invoice #", "Date", "Item Number", "Description", "Quantity", "Price", "Total", "GST Code", "Salesperson Last Name", "Salesperson First Name", "Status")
        Using uow = Session()
            For Each gl In Transactions(uow, TransactionType.Invoice, FromDate, ToDate)
                Dim sp = UserName(uow, gl.GLPractitionerID)
                Dim status = uow.GetObjectByKey(Of InvoiceStatus)(gl.InvoiceStatus)
                ' The invoice lines whose GeneralLedger reference is this ledger entry's GLGUID.
                For Each line In New XPCollection(Of InvoicesItems)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("[GeneralLedger] = ?", gl.GLGUID))
                    Dim item = uow.GetObjectByKey(Of Items)(line.ItemGUID)
                    ' Total is quantity times price less the line discount, e.g. 2 × 45.00 − 5.00
                    ' = 85.00. The Invoice # is GLID, which ExportItemSales groups on and checks
                    ' against MYOB's invoice numbers; a missing status leaves the Status cell
                    ' DBNull.
                    table.Rows.Add(CardID(gl), LastName(gl), FirstName(gl), gl.GLID.ToString, gl.GLTransactionDateTime,
                        line.InvoiceItemCode, line.InvoiceItemDescription, line.ItemQuantity, line.InvoiceItemSellPrice,
                        line.ItemQuantity * line.InvoiceItemSellPrice - line.ItemDiscount, If(item Is Nothing, "", TaxCodeOf(uow, item.GSTCodeGUID)),
                        sp(0), sp(1), If(status Is Nothing, DBNull.Value, CObj(status.InvoiceStatus_.ToUpper)))
                Next
            Next
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The payments dated in the range, to be deposited into the given MYOB account.
    ''' </summary>
    Public Function GetPayments(DepositAccountNumber As String, FromDate As Date, ToDate As Date) As DataTable
        Dim table = NewTable("Card ID", "Co./Last Name", "First Name", "Date", "Amount", "Payment Method", "Invoice #", "Deposit Account No.", "Salesperson Last Name", "Salesperson First Name", "Claim Status", "Memo")
        Using uow = Session()
            For Each gl In Transactions(uow, TransactionType.Payment, FromDate, ToDate)
                Dim sp = UserName(uow, gl.GLPractitionerID)
                Dim method = uow.GetObjectByKey(Of PaymentTypes)(gl.GLPaymentTypeGUID)
                ' The linked invoice supplies the Invoice #, which is empty when there is none;
                ' Claim Status is always DBNull.
                Dim invoice = uow.GetObjectByKey(Of GeneralLedger)(gl.GLLinkToInvoice)
                table.Rows.Add(CardID(gl), LastName(gl), FirstName(gl), gl.GLTransactionDateTime, gl.GLAmount, If(method Is Nothing, "", method.PaymentType),
                    If(invoice Is Nothing, "", invoice.GLID.ToString), DepositAccountNumber, sp(0), sp(1), DBNull.Value, gl.GLTransactionNotes)
            Next
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Filters on transaction type and a half-open date range: FromDate's time is dropped and
    ''' ToDate is widened to the start of its next day, so FromDate = ToDate covers that whole day.
    ''' </summary>
    Private Function Transactions(uow As UnitOfWork, type As TransactionType, FromDate As Date, ToDate As Date) As XPCollection(Of GeneralLedger)
        Return New XPCollection(Of GeneralLedger)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(
            "[GLTransactionTypeID] = ? And [GLTransactionDateTime] >= ? And [GLTransactionDateTime] < ?", CInt(type), FromDate.Date, ToDate.Date.AddDays(1)))
    End Function

    ''' <summary>
    ''' These three helpers return an empty string for a ledger entry with no client, so no table
    ''' cell is Nothing.
    ''' </summary>
    Private Function CardID(gl As GeneralLedger) As String
        Return If(gl.Client Is Nothing, "", gl.Client.FriendlyClientID)
    End Function

    Private Function LastName(gl As GeneralLedger) As String
        Return If(gl.Client Is Nothing, "", gl.Client.LastName)
    End Function

    Private Function FirstName(gl As GeneralLedger) As String
        Return If(gl.Client Is Nothing, "", gl.Client.FirstName)
    End Function

#End Region

#Region "Export"

    ''' <summary>
    ''' Adds the rows' clients to MYOB as customers: all of them, or only those MYOB does not
    ''' have yet. Returns the errors, empty when all went in.
    ''' </summary>
    Public Function ExportCustomers(rows As DataView, AllRecords As Boolean) As String
        Return Export(Function()
                          Dim svc As New MYOB.AccountRight.SDK.Services.Contact.CustomerService(_configuration)
                          ' DisplayIDs of the existing customers, read once before the loop. With
                          ' AllRecords False, rows whose Card ID is already there are skipped;
                          ' with True, every row is inserted.
                          Dim known = New HashSet(Of String)(svc.GetRange(_companyFile, Nothing, _credentials).Items.Select(Function(c) c.DisplayID))
                          Dim errors As New System.Text.StringBuilder
                          ' Iterating the DataView visits only the rows its filter lets through,
                          ' in its sort order.
                          For Each r As DataRowView In rows
                              Dim id = Cell(r, "Card ID")
                              If Not AllRecords AndAlso known.Contains(id) Then Continue For
                              Notify("Exporting customer " & id)
                              Try
                                  ' Every exported customer is marked as an individual.
                                  svc.Insert(_companyFile, New Customer With {.DisplayID = id, .LastName = Cell(r, "Last Name"), .FirstName = Cell(r, "First Name"),
                                      .IsIndividual = True, .Address = Cell(r, "Address"), .Phone = Cell(r, "Phone"), .Email = Cell(r, "Email")}, _credentials)
                              Catch ex As ApiCommunicationException
                                  ' A failed row is recorded as "id: message" and the loop goes
                                  ' on; the collected lines are the function's result, empty when
                                  ' every insert worked.
                                  errors.AppendLine(id & ": " & ex.Message)
                              End Try
                          Next
                          Return errors.ToString
                      End Function)
    End Function

    ''' <summary>
    ''' Adds the rows' items to MYOB: all of them, or only those MYOB does not have yet.
    ''' </summary>
    Public Function ExportItems(rows As DataView, AllRecords As Boolean) As String
        Return Export(Function()
                          Dim svc As New MYOB.AccountRight.SDK.Services.Inventory.ItemService(_configuration)
                          ' Existing item numbers, used the same way as the customer IDs in
                          ' ExportCustomers.
                          Dim known = New HashSet(Of String)(svc.GetRange(_companyFile, Nothing, _credentials).Items.Select(Function(i) i.Number))
                          Dim errors As New System.Text.StringBuilder
                          For Each r As DataRowView In rows
                              Dim number = Cell(r, "Item Number")
                              If Not AllRecords AndAlso known.Contains(number) Then Continue For
                              Notify("Exporting item " & number)
                              Try
                                  ' Selling Price must hold a number: CDec of DBNull throws
                                  ' InvalidCastException, which neither this Catch nor Export's
                                  ' handles.
                                  svc.Insert(_companyFile, New Item With {.Number = number, .Name = Cell(r, "Item Name"), .SellingPrice = CDec(r("Selling Price")),
                                      .TaxCode = Cell(r, "GST Code"), .IncomeAccountDisplayID = Cell(r, "Income Acct")}, _credentials)
                              Catch ex As ApiCommunicationException
                                  errors.AppendLine(number & ": " & ex.Message)
                              End Try
                          Next
                          Return errors.ToString
                      End Function)
    End Function

    ''' <summary>
    ''' Adds the rows' invoices (their lines grouped by invoice number) that MYOB does not have
    ''' yet as item sales.
    ''' </summary>
    Public Function ExportItemSales(rows As DataView, FromDate As Date, ToDate As Date) As String
        Return Export(Function()
                          Dim svc As New MYOB.AccountRight.SDK.Services.Sale.ItemInvoiceService(_configuration)
                          ' Invoice numbers MYOB already holds; any invoice among them is skipped,
                          ' since this export has no AllRecords switch.
                          Dim known = New HashSet(Of String)(svc.GetRange(_companyFile, Nothing, _credentials).Items.Select(Function(i) i.Number))
                          Dim errors As New System.Text.StringBuilder
                          ' Rows are grouped by Invoice #, so one MYOB invoice gets every line
                          ' sharing that number; its header fields come from the group's first
                          ' row.
                          For Each invoice In rows.Cast(Of DataRowView).GroupBy(Function(r) Cell(r, "Invoice #"))
                              If known.Contains(invoice.Key) Then Continue For
                              Dim first = invoice.First
                              Dim sale As New ItemInvoice With {.Number = invoice.Key, .Date = RowDate(first), .CustomerDisplayID = Cell(first, "Card ID"),
                                  .SalespersonName = Cell(first, "Salesperson First Name") & " " & Cell(first, "Salesperson Last Name")}
                              ' The same half-open range as Transactions, checked on the first
                              ' row's date, so rows outside the range in the grid send nothing.
                              If sale.Date < FromDate.Date OrElse sale.Date >= ToDate.Date.AddDays(1) Then Continue For
                              For Each r In invoice
                                  ' Quantity, Price and Total must hold numbers, for the same CDec
                                  ' reason as in ExportItems.
                                  sale.Lines.Add(New ItemInvoiceLine With {.ItemNumber = Cell(r, "Item Number"), .Description = Cell(r, "Description"),
                                      .ShipQuantity = CDec(r("Quantity")), .UnitPrice = CDec(r("Price")), .Total = CDec(r("Total")), .TaxCode = Cell(r, "GST Code")})
                              Next
                              Notify("Exporting invoice " & invoice.Key)
                              Try
                                  svc.Insert(_companyFile, sale, _credentials)
                              Catch ex As ApiCommunicationException
                                  errors.AppendLine("Invoice " & invoice.Key & ": " & ex.Message)
                              End Try
                          Next
                          Return errors.ToString
                      End Function)
    End Function

    ''' <summary>
    ''' Adds the rows' payments dated in the range as customer payments into their deposit account.
    ''' </summary>
    Public Function ExportPayments(rows As DataView, FromDate As Date, ToDate As Date) As String
        Return Export(Function()
                          Dim svc As New MYOB.AccountRight.SDK.Services.Sale.CustomerPaymentService(_configuration)
                          Dim errors As New System.Text.StringBuilder
                          For Each r As DataRowView In rows
                              Dim payment As New CustomerPayment With {.CustomerDisplayID = Cell(r, "Card ID"), .Date = RowDate(r), .AmountReceived = CDec(r("Amount")),
                                  .DepositAccountDisplayID = Cell(r, "Deposit Account No."), .PaymentMethod = Cell(r, "Payment Method"),
                                  .InvoiceNumber = Cell(r, "Invoice #"), .Memo = Cell(r, "Memo")}
                              ' The same range check, row by row; every row in range is inserted,
                              ' with no lookup of the payments MYOB already holds.
                              If payment.Date < FromDate.Date OrElse payment.Date >= ToDate.Date.AddDays(1) Then Continue For
                              Notify("Exporting payment of " & payment.CustomerDisplayID)
                              Try
                                  svc.Insert(_companyFile, payment, _credentials)
                              Catch ex As ApiCommunicationException
                                  errors.AppendLine(payment.CustomerDisplayID & ": " & ex.Message)
                              End Try
                          Next
                          Return errors.ToString
                      End Function)
    End Function

    Private Function Export(work As Func(Of String)) As String
        ' Connects without notifying errors; a failed connect returns this fixed message and work
        ' never runs.
        If Not ConnectToMYOB(False) Then Return "Not able to connect to MYOB"
        Try
            Return work()
        Catch ex As ApiCommunicationException
            Return ex.Message
        End Try
    End Function

    Private Function Cell(r As DataRowView, column As String) As String
        ' DBNull becomes an empty string; any other value goes through CStr.
        Return If(IsDBNull(r(column)), "", CStr(r(column)))
    End Function

    ' A date cell: a date, or text in the export's date format.
    Private Function RowDate(r As DataRowView) As Date
        Dim v = r("Date")
        If TypeOf v Is Date Then Return CDate(v)
        ' ParseExact with DateFormat: text in any other layout throws FormatException, which
        ' Export does not catch.
        Return Date.ParseExact(CStr(v), DateFormat, Globalization.CultureInfo.CurrentCulture)
    End Function

    Private Sub Notify(notes As String)
        ' With no delegate assigned, the note is dropped.
        If MYOBNotificationDelegate IsNot Nothing Then MYOBNotificationDelegate(notes)
    End Sub

#End Region

End Module
