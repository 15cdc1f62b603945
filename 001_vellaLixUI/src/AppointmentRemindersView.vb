' Shows scheduler reminders in a reminders form whose edit action does not open an editor. Instead
' it stores the chosen appointment in OpenApt and closes with an OK result, so a caller can read
' it afterwards. Captions are rebuilt from the list's item count and the selection, and the
' appointment's notes custom field is appended to the subject.
Imports MPData
Imports DevExpress.XtraScheduler.Forms
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports System.Collections.Generic

Namespace vellaLix.UI
Public Class AppointmentRemindersView
    Inherits DevExpress.XtraScheduler.Forms.RemindersForm
    ''' <summary>
    ''' Holds the appointment picked for editing and stays Nothing unless EditAppointment ran.
    ''' </summary>
    Public OpenApt As DevExpress.XtraScheduler.Appointment = Nothing

    Sub New(ByVal schedulerCont As DevExpress.XtraScheduler.SchedulerControl)
        MyBase.New(schedulerCont)
    End Sub

    Protected Overrides Function CanEditAppointment(ByVal apt As DevExpress.XtraScheduler.Appointment) As Boolean
        Return True
    End Function

    Protected Overrides Sub EditAppointment(ByVal apt As DevExpress.XtraScheduler.Appointment)
        OpenApt = apt
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Sub UpdateCaptions()
        Dim ItemCount As Integer = Me.lbItems.Items.Count
        ' Picks a localized singular or plural format by item count, then fills it with that
        ' count.
        Dim format As String = If(ItemCount = 1, SchedulerLocalizer.GetString(CType(177, SchedulerStringId)), SchedulerLocalizer.GetString(CType(178, SchedulerStringId)))

        Me.Text = String.Format(format, ItemCount)

        Dim reminderItems As List(Of ReminderItem) = GetSelectedReminderItems()
        Dim selectedCount As Integer = reminderItems.Count
        ' With nothing selected, the subject and start labels keep their previous text.
        If (selectedCount <= 0) Then
            Return
        End If

        If (selectedCount = 1) Then
            Dim reminderItem As ReminderItem = reminderItems(0)
            Dim reminder As Reminder = reminderItem.Reminder

            Dim IsNotes As Boolean
            Dim row As Object

            ' A missing notes field gives Nothing and the bare subject. Non-empty notes are
            ' appended after " - ", so "Checkup" plus "bring X-rays" shows "Checkup - bring
            ' X-rays".
            row = reminder.Appointment.CustomFields.Item("AppointmentNotes")
            If IsNothing(row) = False Then IsNotes = True

            If IsNotes = True Then
                Dim Notes As String = CStr(row)
                If Notes.Length > 0 Then
                    Me.lblSubject.Text = reminder.Appointment.Subject + " - " + Notes
                Else
                    lblSubject.Text = reminder.Appointment.Subject
                End If
            Else
                lblSubject.Text = reminder.Appointment.Subject
            End If
            Dim startInfo As String = SchedulerLocalizer.GetString(CType(179, SchedulerStringId))
            lblStart.Text = String.Format(startInfo, reminderItem.ActualAppointment.Start.ToString)
            Return
        End If
        ' With several reminders selected, the subject is cleared and the start label shows the
        ' selection count.
        lblSubject.Text = String.Empty
        lblStart.Text = String.Format(SchedulerLocalizer.GetString(CType(180, SchedulerStringId)), selectedCount)
    End Sub
End Class
End Namespace
