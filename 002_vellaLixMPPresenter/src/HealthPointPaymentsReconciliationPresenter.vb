Imports DevExpress.Xpo

''' <summary>
''' Presenter for reconciling the payments the health funds made through Tyro HealthPoint: the
''' claims of the period with their invoices, to set against Tyro's payment report.
''' </summary>
Public Class HealthPointPaymentsReconciliationPresenter

    Private _view As IHealthPointPaymentsReconciliation
    Private _uow As Data.UOWBPA

    Public Sub New(ByVal view As IHealthPointPaymentsReconciliation)
        _view = view
        _uow = New Data.UOWBPA(XpoDefault.DataLayer)
    End Sub

    Public Function GetHFPaymentsReport(ByVal startDate As Date, ByVal endDate As Date, ByVal merchantID As Object) As XPDataView
        Return HealthPointClaimsReconciliationPresenter.ClaimsView(_uow, startDate, endDate, merchantID, False)
    End Function

End Class
