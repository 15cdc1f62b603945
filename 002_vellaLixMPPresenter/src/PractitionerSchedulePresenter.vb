Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' The practitioners' working hours (availability periods) shown behind the appointment book.
''' </summary>
Public Class PractitionerSchedulePresenter

    Private _view As IPractitionerSchedule
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IPractitionerSchedule)
        _view = view
        GetSchedules()
    End Sub

    ''' <summary>
    ''' Reloads the periods (dropping changes not saved) and the practitioners.
    ''' </summary>
    Public Sub GetSchedules()
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        ' A period removed from the schedule is deleted when the schedule is saved.
        Dim periods As New XPCollection(Of PractitionerSchedule)(_uow)
        periods.DeleteObjectOnRemove = True
        _view.ScheduleList = periods
        _view.PractitionerList = New XPCollection(Of Users)(_uow, CriteriaOperator.Parse("[UserEnabled] = True"))
    End Sub

    ''' <summary>
    ''' Saves the periods added, changed or removed through the schedule.
    ''' </summary>
    Public Sub UpdateSchedule()
        _uow.CommitChanges()
    End Sub

End Class
