''' <summary>
''' Whether an appointment's times lie within a block of a practitioner's working hours.
''' </summary>
Public Class AppointmentTimeValidator

    ''' <summary>
    ''' True when the appointment starts before it ends and lies wholly inside the schedule block
    ''' (touching its edges is inside).
    ''' </summary>
    Public Shared Function IsAppointmentTimeValid(ByVal AppointmentStart As DateTime, ByVal AppointmentEnd As DateTime,
                                                  ByVal ScheduleStart As DateTime, ByVal ScheduleEnd As DateTime) As Boolean
        If AppointmentEnd < AppointmentStart Then Return False
        Return AppointmentStart >= ScheduleStart AndAlso AppointmentEnd <= ScheduleEnd
    End Function

    ''' <summary>
    ''' True when one of the practitioner's schedule blocks in the storage holds the appointment's times.
    ''' </summary>
    Public Shared Function IsWithinSchedule(ByVal Schedule As DevExpress.XtraScheduler.SchedulerStorage, ByVal PractitionerID As Object,
                                            ByVal AppointmentStart As DateTime, ByVal AppointmentEnd As DateTime) As Boolean
        If Schedule Is Nothing Then Return False
        Dim dayStart As DateTime = AppointmentStart.Date
        For Each block As DevExpress.XtraScheduler.Appointment In Schedule.GetAppointments(dayStart, dayStart.AddDays(1))
            If Object.Equals(CInt(block.ResourceId), CInt(PractitionerID)) AndAlso IsAppointmentTimeValid(AppointmentStart, AppointmentEnd, block.Start, block.End) Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
