Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

Namespace vellaLix.UI
    Partial Public Class AppointmentBookView

        ''' <summary>
        ''' The tip of the appointment under the mouse: its subject as the title, then its times,
        ''' its description and each reminder and arrival status that applies, one a line.
        ''' </summary>
        Private Sub GetAppointmentToolTip(e As ToolTipControllerShowEventArgs, controller As ToolTipController)
            Dim appt As Appointment = DirectCast(controller.ActiveObject, AppointmentViewInfo).Appointment
            Dim lines As New List(Of String) From {String.Format("{0} - {1}", appt.Start.ToShortTimeString(), appt.End.ToShortTimeString())}
            If Not String.IsNullOrEmpty(appt.Description) Then lines.Add(appt.Description)
            For Each status As String In {GetHasArrivedStatus(appt), GetSMSStatus(appt), GetEMailStatus(appt), GetLetterStatus(appt), GetPhoneStatus(appt)}
                If status.Length > 0 Then lines.Add(status)
            Next
            e.Title = appt.Subject
            e.ToolTip = String.Join(vbCrLf, lines)
        End Sub

    End Class
End Namespace
