Imports vellaLix.Data
Imports DevExpress.Xpo

Public Class HolidayPresenter

    Private _view As IHoliday
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IHoliday)
        _view = view
        _uOW = New UnitOfWork
        _view.HolidayList = New XPCollection(Of Holiday)(_uOW, Nothing, New SortProperty("OccursOn", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' Holidays added by the view are created in this unit of work and saved by Update.
    ''' </summary>
    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class
