' On construction, opens its own UnitOfWork on the default data layer and gives the view the
' payment-type list.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Class PaymentProcessingPresenter

    Private _uow As UnitOfWork
    Private _view As IPaymentProcessing

    Public Sub New(view As IPaymentProcessing)
        _view = view
        Init()
    End Sub

    Private Sub Init()
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        ' Loads only PaymentTypes whose Enabled is True, sorted by PaymentType ascending, bound to
        ' _uow.
        _view.PaymentTypeList = New XPCollection(Of PaymentTypes)(_uow, PaymentTypes.Fields.Enabled = New OperandValue(True), New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

End Class
