' Builds the draft-invoices table for the report and changes one invoice's status. Both use a
' single UOWBPA unit of work that lives as long as the presenter. GetDraftInvoices clears that
' unit's cache before each query so rows changed elsewhere are read again. UpdateInvoiceStatus
' loads the invoice by key into the same unit and commits at once.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the draft invoices report: the invoices still in Draft, and changing the status
''' of one of them.
''' </summary>
Public Class DraftInvoicesPresenter

    Private _view As IDraftInvoices
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IDraftInvoices)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' The draft invoices, oldest first; with excludeZeroInvoices those of no amount are left out.
    ''' </summary>
    Public Function GetDraftInvoices(ByVal excludeZeroInvoices As Boolean) As DataTable
        Dim t As New DataTable("DraftInvoices")
        t.Columns.Add("GLGUID", GetType(Guid))
        t.Columns.Add("GLID", GetType(Integer))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("GLTransactionDateTime", GetType(DateTime))
        t.Columns.Add("GLPractitionerID", GetType(Integer))
        t.Columns.Add("GLLocationID", GetType(Integer))
        t.Columns.Add("GLTransactionNotes", GetType(String))
        t.Columns.Add("GLAmount", GetType(Decimal))
        t.Columns.Add("InvoicePrinted", GetType(Boolean))
        ' Dropping the identity map makes the collection reload GeneralLedger rows from the
        ' database instead of reusing objects cached by an earlier call.
        _uow.DropIdentityMap()
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse("GLTransactionTypeID = ? And InvoiceStatus = ?", CInt(TransactionType.Invoice), CInt(ApplicationEnums.InvoiceStatus.Draft))
        If excludeZeroInvoices Then criteria = CriteriaOperator.And(criteria, New BinaryOperator("GLAmount", 0D, BinaryOperatorType.NotEqual))
        For Each gl As GeneralLedger In New XPCollection(Of GeneralLedger)(_uow, criteria, New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' An invoice with no client gets Guid.Empty in ClientGUID rather than failing on the
            ' null Client.
            t.Rows.Add(gl.GLGUID, gl.GLID, If(gl.Client Is Nothing, Guid.Empty, gl.Client.ClientGUID), gl.GLTransactionDateTime, gl.GLPractitionerID, gl.GLLocationID, gl.GLTransactionNotes, gl.GLAmount, gl.InvoicePrinted)
        Next
        Return t
    End Function

    Public Sub UpdateInvoiceStatus(ByVal invoiceGUID As Guid, ByVal newStatus As Integer)
        Dim gl As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(invoiceGUID)
        ' An unknown GUID is ignored quietly and nothing is committed.
        If gl Is Nothing Then Exit Sub
        gl.InvoiceStatus = newStatus
        _uow.CommitChanges()
    End Sub

End Class
