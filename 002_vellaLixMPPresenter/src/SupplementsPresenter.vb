' The supplements grid works on the List inherited from MaintenanceListPresenter. The view's
' SupplementsList and this presenter's property are the same collection, so edits made in the grid
' show through both.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ISupplements
    Property SupplementsList() As XPCollection(Of Supplements)
End Interface

''' <summary>
''' The supplements maintenance grid.
''' </summary>
Public Class SupplementsPresenter
    Inherits MaintenanceListPresenter(Of Supplements)

    Private _view As ISupplements

    Public Sub New(ByVal view As ISupplements)
        _view = view
        _view.SupplementsList = List
    End Sub

    Public ReadOnly Property SupplementsList() As XPCollection(Of Supplements)
        Get
            Return List
        End Get
    End Property

End Class
