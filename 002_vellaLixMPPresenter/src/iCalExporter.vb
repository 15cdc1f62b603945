' Builds an iCalendar text in memory from a set of scheduler appointments and writes it to a file
' in one step. Export walks the appointments and skips those not booked to PractitionerID when it
' is nonzero. It writes each remaining appointment as an event whose text lines pass through Line
' for escaping and folding. thecount goes up by one per event written and also seeds the UID of an
' appointment that has no Id.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraScheduler

''' <summary>
''' Writes appointments of the appointment book to an iCalendar (.ics, RFC 5545) file: one VEVENT
''' per appointment of the chosen practitioner (all practitioners while PractitionerID is 0).
''' </summary>
Public Class iCalExporter

    Private ReadOnly _storage As SchedulerStorage
    Private ReadOnly _appointments As AppointmentBaseCollection

    ''' <summary>
    ''' The number of events written by the last Export.
    ''' </summary>
    Public Property thecount As Integer
    Public Property PractitionerID As Integer

    Public Sub New(ByVal storage As SchedulerStorage, ByVal appointments As AppointmentBaseCollection)
        _storage = storage
        _appointments = appointments
    End Sub

    Public Sub Export(ByVal fileName As String)
        Dim ics As New StringBuilder()
        ics.Append("BEGIN:VCALENDAR" & vbCrLf)
        ics.Append("VERSION:2.0" & vbCrLf)
        ics.Append("PRODID:-//vellaLix//Appointment Book//EN" & vbCrLf)
        ics.Append("CALSCALE:GREGORIAN" & vbCrLf)
        ics.Append("METHOD:PUBLISH" & vbCrLf)
        ' One UTC stamp is taken before the loop, so every event in the file carries the same
        ' DTSTAMP.
        Dim stamp As String = DateTime.UtcNow.ToString("yyyyMMdd'T'HHmmss'Z'")
        For Each apt As Appointment In _appointments
            ' A ResourceId that is not numeric never matches a nonzero PractitionerID, so
            ' unassigned appointments are left out of a single practitioner's export.
            If PractitionerID <> 0 AndAlso Not (IsNumeric(apt.ResourceId) AndAlso CInt(apt.ResourceId) = PractitionerID) Then Continue For
            ics.Append("BEGIN:VEVENT" & vbCrLf)
            ' The UID joins the appointment Id, or the running count when Id is Nothing, with the
            ' start to the minute. For example, Id 42 gives 42-yyyyMMddHHmm@vellaLix.
            ics.Append(Line("UID", String.Format("{0}-{1:yyyyMMddHHmm}@vellaLix", If(apt.Id, thecount), apt.Start)))
            ics.Append("DTSTAMP:" & stamp & vbCrLf)
            If apt.AllDay Then
                ics.Append("DTSTART;VALUE=DATE:" & apt.Start.ToString("yyyyMMdd") & vbCrLf)
                ics.Append("DTEND;VALUE=DATE:" & apt.End.ToString("yyyyMMdd") & vbCrLf)
            Else
                ' Timed values carry neither Z nor TZID, so calendar readers take them as floating
                ' local times.
                ics.Append("DTSTART:" & apt.Start.ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
                ics.Append("DTEND:" & apt.End.ToString("yyyyMMdd'T'HHmmss") & vbCrLf)
            End If
            ics.Append(Line("SUMMARY", apt.Subject))
            If Not String.IsNullOrEmpty(apt.Location) Then ics.Append(Line("LOCATION", apt.Location))
            If Not String.IsNullOrEmpty(apt.Description) Then ics.Append(Line("DESCRIPTION", apt.Description))
            ics.Append("END:VEVENT" & vbCrLf)
            thecount += 1
        Next
        ics.Append("END:VCALENDAR" & vbCrLf)
        Dim folder = Path.GetDirectoryName(fileName)
        If Not String.IsNullOrEmpty(folder) Then Directory.CreateDirectory(folder)
        ' UTF8Encoding(False) writes the text without a byte-order mark.
        File.WriteAllText(fileName, ics.ToString(), New UTF8Encoding(False))
    End Sub

    ''' <summary>
    ''' One content line, its text escaped and folded at 75 octets as RFC 5545 asks.
    ''' </summary>
    Private Shared Function Line(ByVal name As String, ByVal value As String) As String
        ' The backslash is escaped first so that the backslashes added for semicolons and commas
        ' are not doubled. CRLF is replaced before LF so that a CRLF yields one \n.
        Dim text = name & ":" & If(value, "").Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbLf, "\n")
        Dim sb As New StringBuilder()
        Dim first = True
        While text.Length > 0
            ' Continuation lines start with a space, so they take 74 characters to stay at 75. A
            ' 160-character line splits into 75, 74 and 11.
            Dim n = Math.Min(text.Length, If(first, 75, 74))
            If Not first Then sb.Append(" ")
            sb.Append(text.Substring(0, n) & vbCrLf)
            text = text.Substring(n)
            first = False
        End While
        Return sb.ToString()
    End Function

End Class
