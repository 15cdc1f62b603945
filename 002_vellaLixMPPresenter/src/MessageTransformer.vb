' Turns a reminder template into a finished message. It loads one appointment in a short-lived
' unit of work and replaces each tag in the text with that appointment's values. Location, item
' and client are read through the appointment. A missing template or an unknown appointment
' returns the text unchanged.
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Fills a reminder template's tags with an appointment's details: #AppointDate#, #AppointTime#,
''' #AppointDateTime#, #LocationName#, #AptDuration#, #AptDescription#, #MonthYear#,
''' #ClientFirstName# and #Practitioner#.
''' </summary>
Public Class MessageTransformer

    Public Function ProcessReminderMessage(ByVal templateText As String, ByVal appointmentGUID As Guid, ByVal practitionerName As String, ByVal dateFormat As String) As String
        If String.IsNullOrEmpty(templateText) Then Return templateText
        ' A missing format falls back to day/month/year.
        If String.IsNullOrEmpty(dateFormat) Then dateFormat = "dd/MM/yyyy"
        Using uow As New UnitOfWork
            Dim appointment As Appointments = uow.GetObjectByKey(Of Appointments)(appointmentGUID)
            If appointment Is Nothing Then Return templateText
            Dim location As Locations = uow.GetObjectByKey(Of Locations)(appointment.AppointmentLocationID)
            Dim start As Date = appointment.AppointmentStartTime
            ' Duration is in whole minutes, with CInt rounding the span: 9:00 to 9:45 gives "45
            ' minutes", and because CInt rounds half to even, 44.5 minutes gives 44.
            Dim minutes As Integer = CInt((appointment.AppointmentEndTime - appointment.AppointmentStartTime).TotalMinutes)
            Dim description As String = If(appointment.AppointmentItemGUID IsNot Nothing, appointment.AppointmentItemGUID.ItemDescription, String.Empty)
            ' Times use the h:mm tt pattern of the current culture, so a 14:05 start shows as 2:05
            ' with the afternoon designator; a missing location, item or client leaves its tag
            ' empty.
            Return templateText.
                Replace("#AppointDateTime#", start.ToString(dateFormat) & " " & start.ToString("h:mm tt")).
                Replace("#AppointDate#", start.ToString(dateFormat)).
                Replace("#AppointTime#", start.ToString("h:mm tt")).
                Replace("#LocationName#", If(location IsNot Nothing, location.Location, String.Empty)).
                Replace("#AptDuration#", String.Format("{0} minutes", minutes)).
                Replace("#AptDescription#", description).
                Replace("#MonthYear#", start.ToString("MMMM yyyy")).
                Replace("#ClientFirstName#", If(appointment.Client IsNot Nothing, appointment.Client.FirstName, String.Empty)).
                Replace("#Practitioner#", If(practitionerName, String.Empty))
        End Using
    End Function

End Class
