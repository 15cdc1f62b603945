Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Presenter of the custom reports maintenance grid: the report definitions, edited in the grid
''' and saved by Update.
''' </summary>
Public Class ReportsPresenter

    Private _view As IReportDefinition

    Public Sub New(ByVal view As IReportDefinition)
        _view = view
        uOW = New UnitOfWork
        _view.ReportList = New XPCollection(Of ReportDefinition)(uOW, Nothing,
            New SortProperty("ReportName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' The unit of work the grid's list belongs to; its TrackingChanges tells whether edits are
    ''' waiting to be saved.
    ''' </summary>
    Public Property uOW() As UnitOfWork

    Public Sub Update()
        uOW.CommitChanges()
    End Sub

    Public Sub Delete(ByVal report As ReportDefinition)
        report.Delete()
        uOW.CommitChanges()
    End Sub

End Class
