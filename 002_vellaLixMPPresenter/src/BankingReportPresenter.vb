' Builds the banking report table for a view and writes banking edits back to the payments. The
' constructor fills the view's lookup lists from the presenter's single unit of work.
' FillBankingReportList reads the payments into a DataTable keyed by GLGUID and marks every row
' unchanged. Save then visits only the rows the user has since modified, loads each payment by key
' in the same unit of work, and commits once. Save does nothing until FillBankingReportList has
' given the view a PaymentsList.
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the banking report: the payments taken between two dates, and whether each has
''' been banked.
''' </summary>
Public Class BankingReportPresenter

    Private _view As IBankingReport
    ''' <summary>
    ''' This one unit of work holds the lookup lists, the payments read by FillBankingReportList and
    ''' the objects Save changes, so its CommitChanges writes all of those edits.
    ''' </summary>
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IBankingReport)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.PaymentTypesList = New XPCollection(Of PaymentTypes)(_uow, Nothing, New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.LocationsList = New XPCollection(Of Locations)(_uow, Nothing, New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.ClientList = UserVisibleClientList.GetList(True, True, True, False, False, -1)
        ' Gives the view a GLGUID-to-GLID list of invoice entries, the same kind of GUIDs that the
        ' InvoiceID column holds.
        Dim invoices As New XPView(_uow, GetType(GeneralLedger))
        invoices.Properties.Add("GLGUID", "GLGUID")
        invoices.Properties.Add("GLID", "GLID")
        invoices.Criteria = New BinaryOperator("GLTransactionTypeID", CInt(TransactionType.Invoice))
        _view.InvoiceList = invoices
    End Sub

    ''' <summary>
    ''' The payments dated from startDate to endDate (whole days). displayOption 0 lists all, 1
    ''' those not banked, 2 those banked. Each row names the first invoice the payment pays.
    ''' </summary>
    Public Sub FillBankingReportList(ByVal startDate As Date, ByVal endDate As Date, ByVal displayOption As Integer)
        Dim t As New DataTable("Payments")
        t.Columns.Add("GLGUID", GetType(Guid))
        t.Columns.Add("GLID", GetType(Integer))
        t.Columns.Add("GLTransactionTypeID", GetType(Integer))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("GLPaidByClientEntryTypeID", GetType(Integer))
        t.Columns.Add("GLTransactionDateTime", GetType(DateTime))
        t.Columns.Add("GLAmount", GetType(Decimal))
        t.Columns.Add("GLEntryCreatedBy", GetType(Integer))
        t.Columns.Add("GLPaymentTypeGUID", GetType(Guid))
        t.Columns.Add("GLTransactionNotes", GetType(String))
        t.Columns.Add("InvoiceID", GetType(Guid))
        t.Columns.Add("GLLocationID", GetType(Integer))
        t.Columns.Add("GLPaymentBanked", GetType(Boolean))
        t.Columns.Add("GLPaymentBankedDate", GetType(DateTime))
        t.Columns.Add("InvoicePractitionerID", GetType(Integer))
        ' The GLGUID key keeps one row per payment; adding a second row with the same key would
        ' throw.
        t.PrimaryKey = New DataColumn() {t.Columns("GLGUID")}

        ' The end bound is the next midnight and is exclusive, so endDate 31 March 15:00 becomes <
        ' 1 April 00:00 and the whole of 31 March counts. Rows whose InvoiceStatus is the deleted
        ' status are left out.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse("GLTransactionTypeID = ? And GLTransactionDateTime >= ? And GLTransactionDateTime < ? And InvoiceStatus <> ?", CInt(TransactionType.Payment), startDate.Date, endDate.Date.AddDays(1), InvoicePresenter.StatusDeleted)
        ' Any displayOption other than 1 or 2 adds no banked filter, so the list shows every
        ' payment.
        Select Case displayOption
            Case 1 : criteria = CriteriaOperator.And(criteria, New BinaryOperator("GLPaymentBanked", False))
            Case 2 : criteria = CriteriaOperator.And(criteria, New BinaryOperator("GLPaymentBanked", True))
        End Select
        ' Dropping the identity map makes the query load each payment afresh instead of reusing
        ' objects cached from an earlier fill.
        _uow.DropIdentityMap()
        For Each pay As GeneralLedger In New XPCollection(Of GeneralLedger)(_uow, criteria, New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' Takes the GLPaymentForGLGUID of each entry in pay.Invoices and keeps the first
            ' non-null one of invoice type; the result is Nothing when the payment pays no
            ' invoice.
            Dim firstInvoice As GeneralLedger = pay.Invoices.Select(Function(p) p.GLPaymentForGLGUID).FirstOrDefault(Function(i) i IsNot Nothing AndAlso i.GLTransactionTypeID = CInt(TransactionType.Invoice))
            ' A missing client becomes Guid.Empty, not DBNull. A banked date is stored only when
            ' the payment is banked. The practitioner comes from the invoice when there is one,
            ' and otherwise from the payment.
            t.Rows.Add(pay.GLGUID, pay.GLID, pay.GLTransactionTypeID, If(pay.Client Is Nothing, Guid.Empty, pay.Client.ClientGUID), pay.GLPaidByClientEntryTypeID,
                       pay.GLTransactionDateTime, pay.GLAmount, pay.GLEntryCreatedBy, pay.GLPaymentTypeGUID, pay.GLTransactionNotes,
                       If(firstInvoice Is Nothing, CObj(DBNull.Value), firstInvoice.GLGUID), pay.GLLocationID, pay.GLPaymentBanked,
                       If(pay.GLPaymentBanked, CObj(pay.GLPaymentBankedDate), DBNull.Value), If(firstInvoice Is Nothing, pay.GLPractitionerID, firstInvoice.GLPractitionerID))
        Next
        ' AcceptChanges sets every row to Unchanged, so Save later sees only the user's edits as
        ' Modified.
        t.AcceptChanges()
        _view.PaymentsList = t
    End Sub

    ''' <summary>
    ''' Writes the banked flags, banked dates and notes changed in the list back to the payments.
    ''' A payment ticked as banked with no date is banked today.
    ''' </summary>
    Public Sub Save()
        Dim t As DataTable = _view.PaymentsList
        If t Is Nothing Then Exit Sub
        For Each r As DataRow In t.Rows
            ' Only edited rows are written; added and deleted rows are skipped.
            If r.RowState <> DataRowState.Modified Then Continue For
            Dim pay As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(CType(r("GLGUID"), Guid))
            If pay Is Nothing Then Continue For
            ' A DBNull in the banked cell counts as not banked.
            pay.GLPaymentBanked = Not IsDBNull(r("GLPaymentBanked")) AndAlso CBool(r("GLPaymentBanked"))
            If pay.GLPaymentBanked Then
                ' The date is written back into the row so the grid shows the date that was saved;
                ' a row ticked with no date gets Date.Today.
                If IsDBNull(r("GLPaymentBankedDate")) Then r("GLPaymentBankedDate") = Date.Today
                pay.GLPaymentBankedDate = CDate(r("GLPaymentBankedDate"))
            Else
                ' Unticking a payment clears its banked date.
                pay.GLPaymentBankedDate = Nothing
            End If
            pay.GLTransactionNotes = If(IsDBNull(r("GLTransactionNotes")), Nothing, CStr(r("GLTransactionNotes")))
        Next
        _uow.CommitChanges()
    End Sub

End Class
