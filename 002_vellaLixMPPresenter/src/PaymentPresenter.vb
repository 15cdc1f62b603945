Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter for one payment (a GeneralLedger row of type Payment) and its allocations to invoices
''' and refunds (GeneralLedgerPayment rows). What is not allocated stays on the payment as the
''' client's account credit.
''' </summary>
Public Class PaymentPresenter

    Private _view As IPaymentView
    Private _uow As UOWBPA
    Private _paymentGUID As Guid

    Public Sub New(ByVal view As IPaymentView)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        Init()
    End Sub

    Private Sub Init()
        _view.PaymentTypesList = New XPCollection(Of PaymentTypes)(_uow, New BinaryOperator("Enabled", True), New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.UsersList = New XPCollection(Of Users)(_uow, Nothing, New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.LocationList = New XPCollection(Of Locations)(_uow, CriteriaOperator.And(New BinaryOperator("LocationInactive", 0), New BinaryOperator("System", 0)), New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Public ReadOnly Property uow As UOWBPA
        Get
            Return _uow
        End Get
    End Property

    Public Property PaymentGUID As Guid
        Get
            Return _paymentGUID
        End Get
        Set(value As Guid)
            _paymentGUID = value
        End Set
    End Property

    Public ReadOnly Property InvoiceNumberingPerLocation As Boolean
        Get
            Return InvoicePresenter.InvoiceNumberingPerLocation
        End Get
    End Property

    ''' <summary>
    ''' The payment type the client paid with last; with no earlier payment, the first enabled type.
    ''' </summary>
    Public ReadOnly Property PreferredPaymentTypeGUID As Guid
        Get
            Dim last As GeneralLedger = New XPCollection(Of GeneralLedger)(_uow, CriteriaOperator.Parse("Client.ClientGUID = ? And GLTransactionTypeID = ? And GLPaymentTypeGUID <> ?", _view.ClientGUID, CInt(TransactionType.Payment), Guid.Empty)).OrderByDescending(Function(g) g.GLTransactionDateTime).FirstOrDefault()
            If last IsNot Nothing Then Return last.GLPaymentTypeGUID
            Dim first As PaymentTypes = New XPCollection(Of PaymentTypes)(_uow, New BinaryOperator("Enabled", True), New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending)).FirstOrDefault()
            Return If(first Is Nothing, Guid.Empty, first.PaymentTypeGUID)
        End Get
    End Property

    Private ReadOnly Property Payment As GeneralLedger
        Get
            Return _view.Payment
        End Get
    End Property

#Region " Create, load, save, delete "

    ''' <summary>
    ''' A new payment for the view's client at the view's location, numbered by the next payment
    ''' number; returns that number, or -1 with no client.
    ''' </summary>
    Public Function CreateNewPayment() As Integer
        If _view.ClientGUID = Guid.Empty Then Return -1
        Dim pay As New GeneralLedger(_uow)
        pay.GLGUID = Guid.NewGuid
        pay.GLTransactionTypeID = CInt(TransactionType.Payment)
        pay.GLID = InvoicePresenter.NextTransactionID(_uow, TransactionType.Payment, _view.LocationID)
        pay.GLLocationID = _view.LocationID
        pay.GLTransactionDateTime = Now
        pay.Client = _uow.GetObjectByKey(Of Client)(_view.ClientGUID)
        pay.GLPaidByClientEntryTypeID = CInt(ApplicationEnums.ClientType.Client)
        pay.InvoiceStatus = ApplicationEnums.InvoiceStatus.Paid
        If _view.CurrentUser IsNot Nothing Then
            pay.GLEntryCreatedBy = _view.CurrentUser.UserID
            pay.GLPractitionerID = _view.CurrentUser.UserID
        End If
        _view.Payment = pay
        _view.PaymentID = pay.GLID
        _paymentGUID = pay.GLGUID
        Return pay.GLID
    End Function

    Public Sub GetPayment(ByVal paymentGUID As Guid)
        Dim pay As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(paymentGUID)
        _paymentGUID = paymentGUID
        _view.Payment = pay
        If pay Is Nothing Then Exit Sub
        _view.PaymentID = pay.GLID
        _view.LocationID = pay.GLLocationID
        _view.PaymentAmount = pay.GLAmount
        GetInvoicesToBePaidList()
        Dim toInvoices As Decimal = 0, toRefunds As Decimal = 0
        For Each a As GeneralLedgerPayment In Allocations()
            If a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLTransactionTypeID = CInt(TransactionType.Refund) Then
                toRefunds += a.AmountPaid
            Else
                toInvoices += a.AmountPaid
            End If
        Next
        _view.AssignedToInvoices = toInvoices
        _view.RefundAmount = toRefunds
        _view.AccountCredit = pay.GLAmount - toInvoices - toRefunds
    End Sub

    Private Function Allocations() As List(Of GeneralLedgerPayment)
        ' The payment's own association lists the allocations still to be saved as well.
        Dim pay As GeneralLedger = If(Payment IsNot Nothing AndAlso Payment.GLGUID = _paymentGUID, Payment, _uow.GetObjectByKey(Of GeneralLedger)(_paymentGUID))
        If pay Is Nothing Then Return New List(Of GeneralLedgerPayment)
        Return pay.Invoices.Where(Function(a) Not a.IsDeleted).ToList()
    End Function

    ''' <summary>
    ''' Saves the payment and the statuses of the invoices it pays.
    ''' </summary>
    Public Sub SavePayment()
        If Payment IsNot Nothing Then
            _paymentGUID = Payment.GLGUID
            For Each a As GeneralLedgerPayment In Allocations()
                If a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLTransactionTypeID = CInt(TransactionType.Invoice) Then InvoicePresenter.UpdateStatus(a.GLPaymentForGLGUID)
            Next
        End If
        _uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Removes the payment with its allocations, and sets the invoices it paid back to what they
    ''' still owe.
    ''' </summary>
    Public Sub DeletePaymentAndReset()
        Dim invoices As New List(Of GeneralLedger)
        For Each a As GeneralLedgerPayment In Allocations()
            If a.GLPaymentForGLGUID IsNot Nothing Then invoices.Add(a.GLPaymentForGLGUID)
            _uow.Delete(a)
        Next
        If Payment IsNot Nothing Then _uow.Delete(Payment)
        For Each inv As GeneralLedger In invoices
            If inv.GLTransactionTypeID = CInt(TransactionType.Invoice) Then InvoicePresenter.UpdateStatus(inv)
        Next
        _uow.CommitChanges()
        _view.Payment = Nothing
        _view.InvoicesToBePaid = Nothing
        _paymentGUID = Guid.Empty
    End Sub

#End Region

#Region " Invoices paid "

    Private Shared Function NewInvoicesTable() As DataSet
        Dim ds As New DataSet("InvoicesToBePaid")
        Dim t As DataTable = ds.Tables.Add("Invoices")
        t.Columns.Add("InvoiceGUID", GetType(Guid))
        t.Columns.Add("InvoiceID", GetType(Integer))
        t.Columns.Add("InvoiceDate", GetType(DateTime))
        t.Columns.Add("InvoiceAmount", GetType(Decimal))
        t.Columns.Add("InvoiceGSTAmount", GetType(Decimal))
        t.Columns.Add("OutstandingBalance", GetType(Decimal))
        t.Columns.Add("PaidAmount", GetType(Decimal))
        t.Columns.Add("PaidGSTAmount", GetType(Decimal))
        t.Columns.Add("InvoicePractitionerID", GetType(Integer))
        Return ds
    End Function

    Private Shared Function InvoiceGST(ByVal inv As GeneralLedger) As Decimal
        Return inv.InvoicesItems.Sum(Function(i) i.InvoiceItemGSTTotal)
    End Function

    ''' <summary>
    ''' The invoices this payment pays, with what it pays on each.
    ''' </summary>
    Public Sub GetInvoicesToBePaidList()
        Dim ds As DataSet = NewInvoicesTable()
        For Each a As GeneralLedgerPayment In Allocations()
            Dim inv As GeneralLedger = a.GLPaymentForGLGUID
            If inv Is Nothing OrElse inv.GLTransactionTypeID <> CInt(TransactionType.Invoice) Then Continue For
            ds.Tables(0).Rows.Add(inv.GLGUID, inv.GLID, inv.GLTransactionDateTime, inv.InvoiceGrandTotal, InvoiceGST(inv), inv.InvoiceBalanceOwing, a.AmountPaid, a.GeneralLedgerPaymentGST, inv.GLPractitionerID)
        Next
        _view.InvoicesToBePaid = ds
    End Sub

    ''' <summary>
    ''' The client's invoices that still owe something, for the invoice selector; Nothing when there
    ''' are none.
    ''' </summary>
    Public Sub GetClientOutstandingInvoices(ByVal clientGUID As Guid)
        Dim ds As New DataSet("ClientOutstandingInvoices")
        Dim t As DataTable = ds.Tables.Add("OutstandingInvoices")
        t.Columns.Add("Selected", GetType(Boolean))
        t.Columns.Add("Allocated", GetType(Decimal))
        t.Columns.Add("InvoiceGUID", GetType(Guid))
        t.Columns.Add("InvoiceID", GetType(Integer))
        t.Columns.Add("InvoiceDate", GetType(DateTime))
        t.Columns.Add("InvoiceAmount", GetType(Decimal))
        t.Columns.Add("OutstandingBalance", GetType(Decimal))
        t.Columns.Add("ClientID", GetType(String))
        t.Columns.Add("ClientName", GetType(String))
        t.Columns.Add("MedicareNo", GetType(String))
        t.Columns.Add("DVANumber", GetType(String))
        t.Columns.Add("NDISNumber", GetType(String))
        t.Columns.Add("SLK", GetType(String))
        Dim invoices As New XPCollection(Of GeneralLedger)(_uow, CriteriaOperator.Parse("Client.ClientGUID = ? And GLTransactionTypeID = ? And InvoiceStatus <> ? And InvoiceStatus <> ?", clientGUID, CInt(TransactionType.Invoice), InvoicePresenter.StatusDeleted, CInt(ApplicationEnums.InvoiceStatus.Voided)), New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each inv As GeneralLedger In invoices
            Dim owing As Decimal = inv.InvoiceBalanceOwing
            If owing <= 0 Then Continue For
            Dim c As Client = inv.Client
            Dim billed As Client = If(inv.GLReferenceToClientGUID <> Guid.Empty, _uow.GetObjectByKey(Of Client)(inv.GLReferenceToClientGUID), c)
            If billed Is Nothing Then billed = c
            t.Rows.Add(False, 0D, inv.GLGUID, inv.GLID, inv.GLTransactionDateTime, inv.InvoiceGrandTotal, owing, billed.FriendlyClientID, billed.ClientFirstLastName, billed.MedicareNo, billed.DVANumber, billed.NDISNumber, billed.SLK)
        Next
        _view.ClientOutstandingInvoices = If(t.Rows.Count = 0, Nothing, ds)
    End Sub

    Public Function InvoiceAlreadyAdded(ByVal row As DataRow) As Boolean
        If _view.InvoicesToBePaid Is Nothing Then Return False
        Return _view.InvoicesToBePaid.Tables(0).Rows.Cast(Of DataRow)().Any(Function(r) CType(r("InvoiceGUID"), Guid) = CType(row("InvoiceGUID"), Guid))
    End Function

    ''' <summary>
    ''' Puts a selected outstanding invoice on the payment with the amount allocated to it in the
    ''' selector (with none allocated, as much of its balance as the credit covers).
    ''' </summary>
    Public Sub AddInvoice(ByVal row As DataRow)
        If _view.InvoicesToBePaid Is Nothing Then _view.InvoicesToBePaid = NewInvoicesTable()
        Dim inv As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(CType(row("InvoiceGUID"), Guid))
        If inv Is Nothing Then Exit Sub
        Dim amount As Decimal = If(IsDBNull(row("Allocated")), 0D, CDec(row("Allocated")))
        If amount <= 0 Then amount = Math.Min(inv.InvoiceBalanceOwing, Math.Max(_view.AccountCredit, 0D))
        Dim ds As DataSet = _view.InvoicesToBePaid
        ds.Tables(0).Rows.Add(inv.GLGUID, inv.GLID, inv.GLTransactionDateTime, inv.InvoiceGrandTotal, InvoiceGST(inv), inv.InvoiceBalanceOwing, amount, InvoicePresenter.GSTShare(inv, amount), inv.GLPractitionerID)
        _view.InvoicesToBePaid = ds
    End Sub

    ''' <summary>
    ''' Takes the invoice off the payment: its allocation is removed and the amount returns to the
    ''' credit.
    ''' </summary>
    Public Sub RemoveInvoice(ByVal invoiceGUID As Guid)
        For Each a As GeneralLedgerPayment In Allocations()
            If a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLGUID = invoiceGUID Then
                Dim inv As GeneralLedger = a.GLPaymentForGLGUID
                _uow.Delete(a)
                InvoicePresenter.UpdateStatus(inv)
            End If
        Next
        If _view.InvoicesToBePaid IsNot Nothing Then
            For Each r As DataRow In _view.InvoicesToBePaid.Tables(0).Select()
                If CType(r("InvoiceGUID"), Guid) = invoiceGUID Then r.Delete()
            Next
            _view.InvoicesToBePaid.AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Writes the amounts paid on each invoice as the payment's allocations. An amount above what
    ''' the invoice still owes (apart from this payment) is refused; a zero amount removes the
    ''' allocation. The payment's amount must cover the allocations and refunds.
    ''' </summary>
    Public Sub SavePaymentDetail(ByVal invoicesToBePaid As DataSet)
        If Payment Is Nothing Then Exit Sub
        _paymentGUID = Payment.GLGUID
        Dim existing As List(Of GeneralLedgerPayment) = Allocations()
        Dim total As Decimal = existing.Where(Function(a) a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLTransactionTypeID = CInt(TransactionType.Refund)).Sum(Function(a) a.AmountPaid)
        If invoicesToBePaid IsNot Nothing AndAlso invoicesToBePaid.Tables.Count > 0 Then
            For Each r As DataRow In invoicesToBePaid.Tables(0).Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                Dim inv As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(CType(r("InvoiceGUID"), Guid))
                If inv Is Nothing Then Continue For
                Dim amount As Decimal = If(IsDBNull(r("PaidAmount")), 0D, CDec(r("PaidAmount")))
                Dim alloc As GeneralLedgerPayment = existing.FirstOrDefault(Function(a) a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLGUID = inv.GLGUID)
                Dim owingBefore As Decimal = inv.InvoiceBalanceOwing + If(alloc Is Nothing, 0D, alloc.AmountPaid)
                If amount > owingBefore Then
                    Throw New InvalidOperationException(String.Format("The amount paid on Invoice No {0} ({1:c}) is more than it owes ({2:c}).", inv.GLID, amount, owingBefore))
                End If
                If amount <= 0 Then
                    If alloc IsNot Nothing Then _uow.Delete(alloc)
                Else
                    If alloc Is Nothing Then
                        alloc = New GeneralLedgerPayment(_uow)
                        alloc.GeneralLedgerPaymentGUID = Guid.NewGuid
                        alloc.GLGUID = Payment
                        alloc.GLPaymentForGLGUID = inv
                    End If
                    alloc.AmountPaid = amount
                    alloc.GeneralLedgerPaymentGST = InvoicePresenter.GSTShare(inv, amount)
                    total += amount
                End If
                InvoicePresenter.UpdateStatus(inv)
            Next
        End If
        If total > Payment.GLAmount Then
            Throw New InvalidOperationException(String.Format("The amounts paid on invoices and refunded ({0:c}) are more than the payment ({1:c}).", total, Payment.GLAmount))
        End If
        _view.AssignedToInvoices = total - existing.Where(Function(a) a.GLPaymentForGLGUID IsNot Nothing AndAlso a.GLPaymentForGLGUID.GLTransactionTypeID = CInt(TransactionType.Refund)).Sum(Function(a) a.AmountPaid)
    End Sub

#End Region

#Region " Refunds "

    ''' <summary>
    ''' Refunds part of the payment's credit: a refund row numbered by the next refund number, paid
    ''' from this payment. Returns the refund number, or -1 when the amount is not within the credit.
    ''' </summary>
    Public Function CreateNewRefund(ByVal payDetails As PaymentDetails) As Integer
        If payDetails Is Nothing OrElse Payment Is Nothing Then Return -1
        If payDetails.Amount <= 0 OrElse payDetails.Amount > _view.AccountCredit Then Return -1
        ' The refund dialog's new record (its date and notes as entered, its GLGUID in the EFTPOS
        ' row of a Tyro refund) becomes the refund.
        Dim fromDialog As Boolean = payDetails.GLRecord IsNot Nothing AndAlso payDetails.GLRecord.Session Is _uow AndAlso _uow.IsNewObject(payDetails.GLRecord)
        Dim refund As GeneralLedger = If(fromDialog, payDetails.GLRecord, New GeneralLedger(_uow))
        If Not fromDialog Then refund.GLGUID = Guid.NewGuid
        refund.GLTransactionTypeID = CInt(TransactionType.Refund)
        refund.GLID = InvoicePresenter.NextTransactionID(_uow, TransactionType.Refund, If(payDetails.LocationID <> 0, payDetails.LocationID, Payment.GLLocationID))
        refund.GLLocationID = If(payDetails.LocationID <> 0, payDetails.LocationID, Payment.GLLocationID)
        If Not fromDialog Then refund.GLTransactionDateTime = Now
        refund.Client = Payment.Client
        refund.GLAmount = payDetails.Amount
        refund.GLPaymentTypeGUID = payDetails.Method
        refund.GLPractitionerID = payDetails.PractitionerID
        refund.GLEntryCreatedBy = payDetails.ProcessedBy
        refund.GLLinkToInvoice = Payment.GLGUID
        refund.InvoiceStatus = ApplicationEnums.InvoiceStatus.Paid
        Dim alloc As New GeneralLedgerPayment(_uow)
        alloc.GeneralLedgerPaymentGUID = Guid.NewGuid
        alloc.GLGUID = Payment
        alloc.GLPaymentForGLGUID = refund
        alloc.AmountPaid = payDetails.Amount
        payDetails.GLRecord = refund
        _view.RefundAmount = _view.RefundAmount + payDetails.Amount
        _view.AccountCredit = _view.AccountCredit - payDetails.Amount
        Return refund.GLID
    End Function

#End Region

#Region " Exports "

    ''' <summary>
    ''' True when a line of the invoice has been sent to the accounting package (Xero keeps the
    ''' row it made in InvoiceItemMYOBRowID as MYOB does).
    ''' </summary>
    Public Function CheckIfExportedToXero(ByVal invoiceGUID As Object) As Boolean
        Dim inv As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(CType(invoiceGUID, Guid))
        Return inv IsNot Nothing AndAlso inv.InvoicesItems.Any(Function(i) i.InvoiceItemMYOBRowID > 0)
    End Function

    ''' <summary>
    ''' True when one of this payment's allocations has been exported to MYOB.
    ''' </summary>
    Public Function CheckIfExportedToMYOB() As Boolean
        Return Allocations().Any(Function(a) a.GeneralLedgerPaymentMYOBRowID > 0)
    End Function

    ''' <summary>
    ''' True when the payment came from a Tyro HealthPoint claim.
    ''' </summary>
    Public ReadOnly Property CheckIfPaymentFromTyroHP As Boolean
        Get
            Return Payment IsNot Nothing AndAlso Not String.IsNullOrEmpty(Payment.GLTyroTransactionID)
        End Get
    End Property

#End Region

End Class
