Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The lists every invoice report shows its rows by: the clients the user may see and the
''' locations.
''' </summary>
Public Class InvoiceReportsPresenter

    Private _view As IInvoiceReportsBase
    Private _uow As UOWBPA

    Public Sub New(ByVal view As IInvoiceReportsBase)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
        _view.ClientList = UserVisibleClientList.GetList(True, True, True, False, False, -1)
        _view.LocationList = New XPCollection(Of Locations)(_uow, Nothing, New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

End Class
