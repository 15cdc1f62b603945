Imports vellaLix.Data
Imports DevExpress.Xpo

''' <summary>
''' The Data Maintenance form. The list shown in it is loaded, saved and checked by the presenter
''' of that list's view.
''' </summary>
Public Class BaseMaintenancePresenter

    Private _view As IBaseMaintenance

    Public Sub New(ByVal view As IBaseMaintenance)
        _view = view
    End Sub

End Class

''' <summary>
''' The presenter of one maintenance list: the list is bound to the view's grid, so the presenter
''' keeps the unit of work the list lives in. Rows added, changed or deleted through the grid are
''' saved together by Update (Apply/OK); when the form closes without it they are dropped with the
''' unit of work.
''' </summary>
Public MustInherit Class MaintenanceListPresenter(Of T)

    Private _uOW As UnitOfWork
    Private _List As XPCollection(Of T)

    Protected Sub New()
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _List = New XPCollection(Of T)(_uOW)
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Protected ReadOnly Property List() As XPCollection(Of T)
        Get
            Return _List
        End Get
    End Property

    ''' <summary>
    ''' Saves every change made through the list.
    ''' </summary>
    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
