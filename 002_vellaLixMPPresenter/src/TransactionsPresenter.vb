' Builds the transaction report's DataSets from the general ledger. Each Fill method gets ledger
' rows of one type through Ledger, which filters them with Period on the view's From and To dates
' and the showDeleted flag. It copies them into DataTables laid out by InvoicesTable and
' PaymentsTable and hands the finished set to the view's TransactionList. Invoices and payments
' are linked through their allocation records. The invoice view nests payments under invoices, the
' payment view nests invoices under payments, and the extended view flattens both into one dated
' list. The constructor fills the view's filter lists once, from the same unit of work the queries
' use.
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the transaction report: the invoices and payments of the period between the
''' view's From and To dates, as invoices with their payments, payments with the invoices they pay,
''' or one list of both.
''' </summary>
Public Class TransactionsPresenter

    Private _view As ITransactions
    Private _uow As UOWBPA

    Public Sub New(ByVal view As ITransactions)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.ClientList = UserVisibleClientList.GetList(True, True, True, False, False, -1)
        _view.PaymentMethodList = New XPCollection(Of PaymentTypes)(_uow, Nothing, New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.LocationList = New XPCollection(Of Locations)(_uow, Nothing, New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ' Practitioners come as a lightweight view of two columns, exposing UserFirstLastName
        ' under the name UserFullName.
        Dim practitioners As New XPView(_uow, GetType(Users))
        practitioners.Properties.Add("UserID", "UserID")
        practitioners.Properties.Add("UserFullName", "UserFirstLastName")
        _view.PractitionerList = practitioners
    End Sub

    Private Function Period(ByVal type As TransactionType, ByVal showDeleted As Boolean) As CriteriaOperator
        ' A From value that is not a date leaves the period open at the start (Date.MinValue).
        Dim fromDate As Date = If(IsDate(_view.FromDate), CDate(_view.FromDate).Date, Date.MinValue)
        ' The To date is made exclusive by moving to the next midnight. From 1 Mar and To 31 Mar
        ' give >= 1 Mar 00:00 and < 1 Apr 00:00, so every time on 31 Mar is included.
        Dim toDate As Date = If(IsDate(_view.ToDate), CDate(_view.ToDate).Date.AddDays(1), Date.MaxValue)
        Dim c As CriteriaOperator = CriteriaOperator.Parse("GLTransactionTypeID = ? And GLTransactionDateTime >= ? And GLTransactionDateTime < ?", CInt(type), fromDate, toDate)
        ' Unless deleted rows are asked for, both the presenter's deleted status and the Voided
        ' status are excluded.
        If Not showDeleted Then c = CriteriaOperator.And(c, CriteriaOperator.Parse("InvoiceStatus <> ? And InvoiceStatus <> ?", InvoicePresenter.StatusDeleted, CInt(ApplicationEnums.InvoiceStatus.Voided)))
        Return c
    End Function

    Private Function Ledger(ByVal type As TransactionType, ByVal showDeleted As Boolean) As List(Of GeneralLedger)
        ' Dropping the identity map makes the query load fresh objects rather than reuse ones
        ' cached by an earlier report. ToList then fixes the result before the Fill methods walk
        ' it.
        _uow.DropIdentityMap()
        Return New XPCollection(Of GeneralLedger)(_uow, Period(type, showDeleted), New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending)).ToList()
    End Function

    Private Shared Function StatusText(ByVal status As Integer) As String
        ' The deleted status is tested first because Enum.GetName returns Nothing for a value that
        ' is not in the InvoiceStatus enum.
        If status = InvoicePresenter.StatusDeleted Then Return "Deleted"
        Return [Enum].GetName(GetType(ApplicationEnums.InvoiceStatus), status)
    End Function

    Private Shared Function GST(ByVal inv As GeneralLedger) As Decimal
        Return inv.InvoicesItems.Sum(Function(i) i.InvoiceItemGSTTotal)
    End Function

    Private Shared Function Fund(ByVal gl As GeneralLedger) As String
        Return If(gl.HealthFund Is Nothing, "", gl.HealthFund.HealthFund_)
    End Function

    Private Shared Function ClientOf(ByVal gl As GeneralLedger) As Guid
        Return If(gl.Client Is Nothing, Guid.Empty, gl.Client.ClientGUID)
    End Function

    ''' <summary>
    ''' Rows.Add in the Fill methods passes values by position, so the column order here must match
    ''' the order of their arguments. The Client column receives GLReferenceToClientGUID, not the
    ''' client's own GUID.
    ''' </summary>
    Private Shared Function InvoicesTable(ByVal name As String, ByVal withPayment As Boolean) As DataTable
        Dim t As New DataTable(name)
        t.Columns.Add("InvoiceGUID", GetType(Guid))
        t.Columns.Add("InvoiceID", GetType(Integer))
        t.Columns.Add("InvoiceDate", GetType(DateTime))
        t.Columns.Add("status", GetType(String))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("Client", GetType(Guid))
        t.Columns.Add("LocationID", GetType(Integer))
        t.Columns.Add("InvoicePractitionerID", GetType(Integer))
        t.Columns.Add("InvoiceTotal", GetType(Decimal))
        t.Columns.Add("InvoiceGSTTotal", GetType(Decimal))
        t.Columns.Add("InvoicePrinted", GetType(Boolean))
        t.Columns.Add("HealthFund", GetType(String))
        ' The three extra columns serve the payment view, where each invoice row is a child of one
        ' payment. PaymentID holds that payment's GUID for the relation.
        If withPayment Then
            t.Columns.Add("AmountPaid", GetType(Decimal))
            t.Columns.Add("GeneralLedgerPaymentGST", GetType(Decimal))
            t.Columns.Add("PaymentID", GetType(Guid))
        End If
        Return t
    End Function

    Private Shared Function PaymentsTable(ByVal name As String, ByVal forInvoice As Boolean) As DataTable
        Dim t As New DataTable(name)
        t.Columns.Add("GLGUID", GetType(Guid))
        t.Columns.Add("GLID", GetType(Integer))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("GLLocationID", GetType(Integer))
        t.Columns.Add("GLPractitionerID", GetType(Integer))
        t.Columns.Add("GLTransactionDateTime", GetType(DateTime))
        ' In the invoice view this column holds the whole payment amount, while PaidOffInvoice
        ' holds the part allocated to the parent invoice.
        t.Columns.Add(If(forInvoice, "PaymentTotal", "GLAmount"), GetType(Decimal))
        t.Columns.Add("GLPaymentBanked", GetType(Boolean))
        t.Columns.Add("GLPaymentBankedDate", GetType(DateTime))
        t.Columns.Add("GLPaymentTypeGUID", GetType(Guid))
        t.Columns.Add("ChequeNumber", GetType(String))
        t.Columns.Add("GLPaymentForGLGUID", GetType(Guid))
        t.Columns.Add("HealthFund", GetType(String))
        If forInvoice Then
            t.Columns.Add("GSTPaidOffInvoice", GetType(Decimal))
            t.Columns.Add("InvoiceID", GetType(Integer))
            t.Columns.Add("PaidOffInvoice", GetType(Decimal))
        Else
            t.Columns.Add("GSTAmount", GetType(Decimal))
            t.Columns.Add("TransactionType", GetType(String))
            t.Columns.Add("status", GetType(String))
        End If
        Return t
    End Function

    Private Shared Function Banked(ByVal pay As GeneralLedger) As Object
        ' An unbanked payment gets DBNull, so its banked-date cell stays empty rather than showing
        ' a stale date.
        Return If(pay.GLPaymentBanked, CObj(pay.GLPaymentBankedDate), DBNull.Value)
    End Function

    ''' <summary>
    ''' The period's invoices (table 0, with the latest payment on each) and, when any was paid,
    ''' the payments on them (table 1, related as "Payments").
    ''' </summary>
    Public Sub FillInvoicesList(ByVal showDeleted As Boolean)
        Dim ds As New DataSet("Transactions")
        Dim inv As DataTable = InvoicesTable("Invoices", False)
        ' These four columns follow the twelve from InvoicesTable, so the row values below list
        ' the twelve base values first and these four last.
        inv.Columns.Add("PaymentID", GetType(Integer))
        inv.Columns.Add("PaymentDate", GetType(DateTime))
        inv.Columns.Add("PaymentAmount", GetType(Decimal))
        inv.Columns.Add("PaymentMethod", GetType(Guid))
        Dim pays As DataTable = PaymentsTable("Payments", True)
        For Each gl As GeneralLedger In Ledger(TransactionType.Invoice, showDeleted)
            ' Only allocations that point at a payment ledger row are used, ordered by payment
            ' date so the last one is the latest payment.
            Dim allocations = gl.Payments.Where(Function(p) p.GLGUID IsNot Nothing).OrderBy(Function(p) p.GLGUID.GLTransactionDateTime).ToList()
            Dim last As GeneralLedger = If(allocations.Count = 0, Nothing, allocations.Last().GLGUID)
            ' The payment ID, date and method come from the latest payment. PaymentAmount is the
            ' invoice's InvoiceAmountPaid, not that payment's amount.
            inv.Rows.Add(gl.GLGUID, gl.GLID, gl.GLTransactionDateTime, StatusText(gl.InvoiceStatus), ClientOf(gl), gl.GLReferenceToClientGUID, gl.GLLocationID, gl.GLPractitionerID,
                         gl.InvoiceGrandTotal, GST(gl), gl.InvoicePrinted, Fund(gl),
                         If(last Is Nothing, CObj(DBNull.Value), last.GLID), If(last Is Nothing, CObj(DBNull.Value), last.GLTransactionDateTime),
                         If(last Is Nothing, CObj(DBNull.Value), gl.InvoiceAmountPaid), If(last Is Nothing, CObj(DBNull.Value), last.GLPaymentTypeGUID))
            For Each a As GeneralLedgerPayment In allocations
                Dim p As GeneralLedger = a.GLGUID
                ' One child row is written per allocation, so a payment split over two invoices
                ' appears under each of them. Setting GLPaymentForGLGUID to the parent invoice's
                ' GUID is what the relation joins on.
                pays.Rows.Add(p.GLGUID, p.GLID, ClientOf(p), p.GLLocationID, p.GLPractitionerID, p.GLTransactionDateTime, p.GLAmount, p.GLPaymentBanked, Banked(p),
                              p.GLPaymentTypeGUID, p.ChequeNumber, gl.GLGUID, Fund(p), a.GeneralLedgerPaymentGST, gl.GLID, a.AmountPaid)
            Next
        Next
        ds.Tables.Add(inv)
        ' The Payments table and its relation exist only when some invoice was paid, so the view
        ' may receive a set with one table.
        If pays.Rows.Count > 0 Then
            ds.Tables.Add(pays)
            ' The last argument False creates no constraints, so the child column is not forced to
            ' be unique or to match a parent.
            ds.Relations.Add("Payments", inv.Columns("InvoiceGUID"), pays.Columns("GLPaymentForGLGUID"), False)
        End If
        _view.TransactionList = ds
    End Sub

    ''' <summary>
    ''' The period's payments (table 0) and, when any pays an invoice, the invoices they pay (table
    ''' 1, related as "Invoices").
    ''' </summary>
    Public Sub FillPaymentsList(ByVal showDeleted As Boolean)
        Dim ds As New DataSet("Transactions")
        Dim pays As DataTable = PaymentsTable("Payments", False)
        Dim inv As DataTable = InvoicesTable("Invoices", True)
        For Each p As GeneralLedger In Ledger(TransactionType.Payment, showDeleted)
            ' Only allocations that point at an invoice count as invoices this payment paid.
            Dim allocations = p.Invoices.Where(Function(a) a.GLPaymentForGLGUID IsNot Nothing).ToList()
            ' When one payment covers several invoices, the payment row names only the first of
            ' them. The GSTAmount column sums the GST of every allocation.
            Dim first As GeneralLedgerPayment = allocations.FirstOrDefault()
            pays.Rows.Add(p.GLGUID, p.GLID, ClientOf(p), p.GLLocationID, p.GLPractitionerID, p.GLTransactionDateTime, p.GLAmount, p.GLPaymentBanked, Banked(p),
                          p.GLPaymentTypeGUID, p.ChequeNumber, If(first Is Nothing, CObj(DBNull.Value), first.GLPaymentForGLGUID.GLGUID), Fund(p),
                          allocations.Sum(Function(a) a.GeneralLedgerPaymentGST), [Enum].GetName(GetType(TransactionType), p.GLTransactionTypeID), StatusText(p.InvoiceStatus))
            For Each a As GeneralLedgerPayment In allocations
                Dim gl As GeneralLedger = a.GLPaymentForGLGUID
                ' An invoice paid by several payments in the period appears once under each
                ' payment, with that allocation's amount and GST.
                inv.Rows.Add(gl.GLGUID, gl.GLID, gl.GLTransactionDateTime, StatusText(gl.InvoiceStatus), ClientOf(gl), gl.GLReferenceToClientGUID, gl.GLLocationID, gl.GLPractitionerID,
                             gl.InvoiceGrandTotal, GST(gl), gl.InvoicePrinted, Fund(gl), a.AmountPaid, a.GeneralLedgerPaymentGST, p.GLGUID)
            Next
        Next
        ds.Tables.Add(pays)
        ' As in the invoice view, the child table and relation are added only when there are child
        ' rows.
        If inv.Rows.Count > 0 Then
            ds.Tables.Add(inv)
            ds.Relations.Add("Invoices", pays.Columns("GLGUID"), inv.Columns("PaymentID"), False)
        End If
        _view.TransactionList = ds
    End Sub

    ''' <summary>
    ''' The period's invoices and payments in one list, by date.
    ''' </summary>
    Public Sub FillExtendedInvoicesPaymentsList(ByVal showDeleted As Boolean)
        Dim ds As New DataSet("Transactions")
        Dim t As New DataTable("Transactions")
        t.Columns.Add("GLGUID", GetType(Guid))
        t.Columns.Add("GLID", GetType(Integer))
        t.Columns.Add("TransactionType", GetType(String))
        t.Columns.Add("GLTransactionDateTime", GetType(DateTime))
        t.Columns.Add("status", GetType(String))
        t.Columns.Add("GLAmount", GetType(Decimal))
        t.Columns.Add("InvoiceGST", GetType(Decimal))
        t.Columns.Add("PaymentType", GetType(Guid))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("Client", GetType(Guid))
        t.Columns.Add("Location", GetType(Integer))
        t.Columns.Add("Practitioner", GetType(Integer))
        t.Columns.Add("PaymentGST", GetType(Decimal))
        t.Columns.Add("HealthFund", GetType(String))
        ' The two queries are joined and sorted by date. OrderBy is stable, so an invoice and a
        ' payment with the same timestamp keep the invoice first.
        Dim all = Ledger(TransactionType.Invoice, showDeleted).Concat(Ledger(TransactionType.Payment, showDeleted)).OrderBy(Function(g) g.GLTransactionDateTime)
        For Each gl As GeneralLedger In all
            Dim isInvoice As Boolean = gl.GLTransactionTypeID = CInt(TransactionType.Invoice)
            ' The GLAmount column holds the grand total for invoices and the ledger amount for
            ' payments. Invoices get no payment type and zero payment GST; payments get zero
            ' invoice GST and the sum of their allocations' GST.
            t.Rows.Add(gl.GLGUID, gl.GLID, [Enum].GetName(GetType(TransactionType), gl.GLTransactionTypeID), gl.GLTransactionDateTime, StatusText(gl.InvoiceStatus),
                       If(isInvoice, gl.InvoiceGrandTotal, gl.GLAmount), If(isInvoice, GST(gl), 0D), If(isInvoice, CObj(DBNull.Value), gl.GLPaymentTypeGUID),
                       ClientOf(gl), gl.GLReferenceToClientGUID, gl.GLLocationID, gl.GLPractitionerID,
                       If(isInvoice, 0D, gl.Invoices.Sum(Function(a) a.GeneralLedgerPaymentGST)), Fund(gl))
        Next
        ds.Tables.Add(t)
        _view.TransactionList = ds
    End Sub

End Class
