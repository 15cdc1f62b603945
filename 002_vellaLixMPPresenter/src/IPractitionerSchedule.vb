' Practitioner schedule view: practitioner lookups, schedule entries, the user ID, and calls to
' refresh calendars, tasks and the schedule.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IPractitionerSchedule

    WriteOnly Property PractitionerList As XPCollection(Of Users)
    Property Practitioners As XPView
    Property ScheduleList As XPCollection(Of PractitionerSchedule)
    ReadOnly Property UserID() As Integer

    Sub CalendarsUpdated()
    Sub LoadTasks()
    Sub UpdateSchedule()

End Interface
