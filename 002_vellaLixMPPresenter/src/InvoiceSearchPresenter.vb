' Builds the lists the transaction search view shows. At construction it makes a fixed table of
' the five searchable transaction types. Each GetTransactions call then makes a fresh table of the
' ledger entries with the given number, each with its client.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for finding a transaction by its number: every invoice, payment, refund, credit or
''' quote with that number, with the client it belongs to.
''' </summary>
Public Class InvoiceSearchPresenter

    Private _view As IInvoiceSearch
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IInvoiceSearch)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        Dim types As New DataTable("TransactionTypes")
        types.Columns.Add("TransactionTypeID", GetType(Integer))
        types.Columns.Add("TransactionType", GetType(String))
        ' Each row pairs the enum's integer value with its name, so the view can show the name and
        ' match it against GLTransactionTypeID.
        For Each t As TransactionType In {TransactionType.Payment, TransactionType.Invoice, TransactionType.Refund, TransactionType.Credit, TransactionType.Quote}
            types.Rows.Add(CInt(t), t.ToString())
        Next
        _view.TransactionTypeList = types
    End Sub

    Public Sub GetTransactions(ByVal glID As Integer)
        Dim t As New DataTable("GeneralLedger")
        t.Columns.Add("GLGUID", GetType(Guid))
        t.Columns.Add("GLID", GetType(Integer))
        t.Columns.Add("GLTransactionTypeID", GetType(Integer))
        t.Columns.Add("GLTransactionDateTime", GetType(DateTime))
        t.Columns.Add("ClientGUID", GetType(Guid))
        t.Columns.Add("ClientFirstLastName", GetType(String))
        t.Columns.Add("ClientLastFirstName", GetType(String))
        For Each gl As GeneralLedger In New XPCollection(Of GeneralLedger)(_uow, New BinaryOperator("GLID", glID), New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Descending))
            ' Entries with no client are dropped because every row needs the client's columns. A
            ' number that matches nothing gives an empty table, not Nothing.
            If gl.Client Is Nothing Then Continue For
            t.Rows.Add(gl.GLGUID, gl.GLID, gl.GLTransactionTypeID, gl.GLTransactionDateTime, gl.Client.ClientGUID, gl.Client.ClientFirstLastName, gl.Client.ClientLastFirstName)
        Next
        _view.GeneralLedgerList = t
    End Sub

End Class
