Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the Calendars options page. CalendarVisibility rows say that a user (User) sees a
''' practitioner's calendar (Practitioner): the page lists the rows of the signed-in user as viewer
''' and the rows that let others see the user's own calendar; both are saved together.
''' </summary>
Public Class Options_CalendarsPresenter

    Private _view As IOptions_Calendar
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IOptions_Calendar)
        _view = view
        RefreshCalendarList()
    End Sub

    Public ReadOnly Property ModelCalendars() As XPCollection(Of CalendarVisibility)
    Public ReadOnly Property ModelMycalendarViewers() As XPCollection(Of CalendarVisibility)

    ''' <summary>
    ''' Reads both lists again, for instance after the calendars were changed in Calendar
    ''' Management.
    ''' </summary>
    Public Sub RefreshCalendarList()
        _uOW = New UnitOfWork
        _ModelCalendars = New XPCollection(Of CalendarVisibility)(_uOW,
            CriteriaOperator.Parse("[User.UserID] = ? And [Practitioner.UserEnabled] = True", _view.UserID))
        _ModelMycalendarViewers = New XPCollection(Of CalendarVisibility)(_uOW,
            CriteriaOperator.Parse("[Practitioner.UserID] = ?", _view.UserID))
    End Sub

    Public Function GetUser(ByVal UserID As Integer) As Users
        Return _uOW.GetObjectByKey(Of Users)(UserID)
    End Function

    ''' <summary>
    ''' Saves the changes made to both lists.
    ''' </summary>
    Public Sub Update_MyCalendarViewers()
        _uOW.CommitChanges()
    End Sub

End Class
