Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Exchange
Imports DevExpress.XtraScheduler.Outlook

Namespace vellaLix.UI
''' <summary>
''' Copies a practitioner's appointments into their Outlook calendar folder: those from daysBefore days
''' ago to daysAfter days ahead, new ones added and ones exported before replaced.
''' </summary>
Public Class OutlookSynchroniser

    Private _userID As Integer
    Private _from As Date
    Private _to As Date
    Private _count As Integer

    ''' <summary>
    ''' Returns how many appointments were written to the calendar.
    ''' </summary>
    Public Function ExportUpdate(storage As SchedulerStorage, userID As Integer, calendarPath As String, daysBefore As Integer, daysAfter As Integer) As Integer
        _userID = userID
        _from = Date.Today.AddDays(-daysBefore)
        _to = Date.Today.AddDays(daysAfter + 1)
        _count = 0

        Dim exporter As AppointmentExportSynchronizer = storage.CreateOutlookExportSynchronizer()
        CType(exporter, ISupportCalendarFolders).CalendarFolderName = calendarPath
        AddHandler exporter.AppointmentSynchronizing, AddressOf Exporter_AppointmentSynchronizing
        Try
            exporter.Synchronize()
        Finally
            RemoveHandler exporter.AppointmentSynchronizing, AddressOf Exporter_AppointmentSynchronizing
        End Try
        Return _count
    End Function

    ''' <summary>
    ''' Only this practitioner's appointments within the days asked for are written.
    ''' </summary>
    Private Sub Exporter_AppointmentSynchronizing(sender As Object, e As AppointmentSynchronizingEventArgs)
        Dim apt As Appointment = e.Appointment
        If CStr(apt.ResourceId) <> CStr(_userID) OrElse apt.End <= _from OrElse apt.Start >= _to Then
            e.Cancel = True
        Else
            _count += 1
        End If
    End Sub

End Class
End Namespace
