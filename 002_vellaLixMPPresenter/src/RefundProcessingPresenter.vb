' Fills the refund-processing view's lookup lists with enabled, refundable payment types and
' active locations, each sorted by name.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

Public Class RefundProcessingPresenter


    Private _view As IRefundProcessing

    Public Sub New(ByVal view As IRefundProcessing)
        _view = view
        Init()
    End Sub

    Private Sub Init()
        ' This unit of work is local and is not kept by the presenter; both collections stay bound
        ' to it through the view.
        Dim uow As UnitOfWork = New UnitOfWork
        _view.PaymentTypeList = New XPCollection(Of PaymentTypes)(uow, CriteriaOperator.And(New BinaryOperator(PaymentTypes.Fields.Enabled.PropertyName, True), New BinaryOperator(PaymentTypes.Fields.Refundable.PropertyName, True)), New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.LocationList = New XPCollection(Of Locations)(uow, New BinaryOperator(Locations.Fields.LocationInactive.PropertyName, False), New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub
End Class
