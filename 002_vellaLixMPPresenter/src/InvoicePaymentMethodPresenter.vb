Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter for choosing how an invoice is paid: the enabled payment types.
''' </summary>
Public Class InvoicePaymentMethodPresenter

    Private _view As IInvoicePaymentMethod
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IInvoicePaymentMethod)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.PaymentTypeList = New XPCollection(Of PaymentTypes)(_uow, New BinaryOperator("Enabled", True), New SortProperty("PaymentType", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

End Class
