Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for the client's account screen: the list of the client's transactions, the
''' transaction types and invoice statuses its columns show, and (for a private client) the third
''' party invoices that bill for the client.
''' </summary>
Public Class InvoiceMasterPresenter

    Private _view As IInvoiceMaster
    Private _session As UOWBPA

    Public Sub New(ByVal session As UOWBPA, ByVal view As IInvoiceMaster)
        _session = session
        _view = view
        Init()
    End Sub

    Private Sub Init()
        Dim types As New DataTable("TransactionTypes")
        types.Columns.Add("TransactionTypeID", GetType(Integer))
        types.Columns.Add("TransactionType", GetType(String))
        For Each t As TransactionType In {TransactionType.Payment, TransactionType.Invoice, TransactionType.Refund, TransactionType.Credit, TransactionType.Quote}
            types.Rows.Add(CInt(t), t.ToString())
        Next
        _view.TransactionTypeList = types
        _view.InvoiceStatusList = New XPCollection(Of Data.InvoiceStatus)(_session, Nothing, New SortProperty("InvoiceStatusID", DevExpress.Xpo.DB.SortingDirection.Ascending))
        ReloadTransactions()
        If _view.ClientEntryTypeID = ApplicationEnums.ClientType.Client Then
            Dim tp As New XPView(_session, GetType(InvoicesItems))
            tp.Properties.Add("GLGUID", "GeneralLedger.GLGUID")
            tp.Properties.Add("GLID", "GeneralLedger.GLID")
            tp.Properties.Add("ThirdPartyGUID", "GeneralLedger.Client.ClientGUID")
            tp.Properties.Add("InvoiceStatus", "GeneralLedger.InvoiceStatus")
            tp.Properties.Add("InvoiceDate", "GeneralLedger.GLTransactionDateTime")
            tp.Properties.Add("InvoiceItemReferencedClientGUID", "InvoiceItemReferencedClientGUID")
            tp.Criteria = CriteriaOperator.Parse("InvoiceItemReferencedClientGUID = ? And GeneralLedger.GLPaidByClientEntryTypeID = ? And GeneralLedger.GLTransactionTypeID = ?", _view.ClientGUID, CInt(ApplicationEnums.ClientType.ThirdParty), CInt(TransactionType.Invoice))
            _view.ClientThirdPartyInvoices = tp
        End If
    End Sub

    ''' <summary>
    ''' The client's transactions, oldest first; deleted (status 5) and voided ones only when the
    ''' user shows them. The view's balance is worked out again afterwards.
    ''' </summary>
    Public Sub ReloadTransactions()
        Dim criteria As CriteriaOperator = New BinaryOperator("ClientGUID", _view.ClientGUID)
        If Not _view.ShowDeletedVoidedTransactions Then
            criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse("InvoiceStatus <> ? And InvoiceStatus <> ?", InvoicePresenter.StatusDeleted, CInt(ApplicationEnums.InvoiceStatus.Voided)))
        End If
        _session.DropIdentityMap()
        _view.TransactionList = New XPCollection(Of Transactions)(_session, criteria, New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.CalculateBalance()
    End Sub

End Class
