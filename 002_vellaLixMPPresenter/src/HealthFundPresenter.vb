' Connects the health funds grid to the shared maintenance-list logic. The view and HealthFundList
' both get the inherited List, so grid edits and presenter calls touch the same collection.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IHealthFund
    Property HealthFundList() As XPCollection(Of HealthFund)
End Interface

''' <summary>
''' The health funds maintenance grid.
''' </summary>
Public Class HealthFundPresenter
    Inherits MaintenanceListPresenter(Of HealthFund)

    Private _view As IHealthFund

    Public Sub New(ByVal view As IHealthFund)
        _view = view
        _view.HealthFundList = List
    End Sub

    Public ReadOnly Property HealthFundList() As XPCollection(Of HealthFund)
        Get
            Return List
        End Get
    End Property

End Class
