Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The Calendars options page: the calendars the user can see, and who can see the user's own.
''' </summary>
Public Interface IOptions_Calendar

    Property Calendar() As CalendarVisibility
    Property CalendarList() As XPCollection(Of CalendarVisibility)
    Property MyCalendarViewer() As CalendarVisibility
    Property MyCalendarViewerList() As XPCollection(Of CalendarVisibility)
    ReadOnly Property UserID() As Integer

End Interface
