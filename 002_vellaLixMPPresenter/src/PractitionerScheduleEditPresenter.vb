Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler.UI

''' <summary>
''' Edits one availability period of a practitioner on the practitioner schedule's scheduler;
''' ApplyChanges puts it into the schedule storage, whose rows the book's schedule presenter saves.
''' </summary>
Public Class PractitionerScheduleEditPresenter
    Inherits AppointmentFormController

    Private _view As IPractitionerScheduleEditView

    Public Sub New(ByVal view As IPractitionerScheduleEditView)
        MyBase.New(view.schedular, view.apt)
        _view = view
    End Sub

    ''' <summary>
    ''' The practitioners whose calendars the user sees.
    ''' </summary>
    Public Function GetPractitioners() As XPView
        Return vwAvailableCalendars.GetList(_view.UserID)
    End Function

End Class
