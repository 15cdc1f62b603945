' Edits one refund, held as a GeneralLedger record, for a refund view, using the view's own unit
' of work so that the view's bound objects and the presenter's commits share one session. The
' constructor takes RefundGUID from the view's current refund, fills the payment-type and location
' lists, and asks the view to load its users. GetRefund loads a refund by key and looks up the
' payment linked to it. SaveRefund and DeleteRefund commit the shared unit of work and refresh
' RefundGUID from the view's refund.
Imports System.Runtime.InteropServices
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

Partial Public Class RefundPresenter


    Private _view As IRefundView
    Private _PaymentGUID As Guid
    Public Property PaymentGUID() As Guid
        Get
            Return _PaymentGUID
        End Get
        Set(ByVal value As Guid)
            _PaymentGUID = value
        End Set
    End Property

    Private uow As UnitOfWork
    Private _RefundGUID As Guid
    Public Property RefundGUID() As Guid
        Get
            Return _RefundGUID
        End Get
        Set(ByVal value As Guid)
            _RefundGUID = value
        End Set
    End Property

    Public Sub New(ByVal view As IRefundView)
        _view = view
        uow = _view.uow
        If IsNothing(_view.Refund) = True Then
            RefundGUID = Nothing
        Else
            RefundGUID = view.Refund.GLGUID
        End If
        Init()
    End Sub

    Private Sub Init()
        GetPaymentTypes()
        GetLocations()
        _view.SetUserList()
    End Sub

    Public Sub GetRefund(ByVal refundGUID As Guid)
        Me.RefundGUID = refundGUID
        _view.Refund = uow.GetObjectByKey(Of Data.GeneralLedger)(Me.RefundGUID)
        '== Get PaymenGUID for associated deposit with the refund
        Dim OBJ = uow.ExecuteScalar(String.Format("SELECT GLGUID FROM GeneralLedgerPayment WHERE GLPaymentForGLGUID = '{0}'", refundGUID.ToString))
        If IsNothing(OBJ) = True Then
            PaymentGUID = Nothing
        Else
            PaymentGUID = CType(OBJ, Guid)
        End If
    End Sub

    Private Sub GetPaymentTypes()
        _view.PaymentTypesList = New XPCollection(Of PaymentTypes)(uow, Nothing, New SortProperty(PaymentTypes.Fields.PaymentType.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Private Sub GetLocations()
        ' Only active, non-system locations are listed, sorted by location name.
        _view.LocationList = New XPCollection(Of Locations)(uow, CriteriaOperator.And(New BinaryOperator(Locations.Fields.LocationInactive.PropertyName, 0), New BinaryOperator(Locations.Fields.System.PropertyName, 0)), New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Public Sub SaveRefund()
        Update()
        If IsNothing(_view.Refund) = False Then
            RefundGUID = _view.Refund.GLGUID
        End If
    End Sub

    Private Sub Update()
        uow.CommitChanges()
    End Sub

    Public Sub DeleteRefund()
        If IsNothing(_view.Refund) = False Then
            RefundGUID = _view.Refund.GLGUID
            ' Deleting only sets the status to 5 and does not remove the row; the commit also
            ' saves any other pending change in the shared unit of work.
            _view.Refund.InvoiceStatus = 5  'STATUS = 5 Deleted
            Update()
        End If

    End Sub

End Class
