' The program's appointment kinds and statuses. The views that use them also import
' DevExpress.XtraScheduler, whose enums of the same names they use in the same files; declared in
' the enclosing namespace vellaLix, these are found first, and they carry the scheduler's members
' with the scheduler's numbers so that those uses keep their meaning.
Namespace Global.vellaLix

    ''' <summary>
    ''' The kind of an appointment (Appointments.AppointmentTypeID: 1 client, 2 meeting, 3 casual),
    ''' and the scheduler's occurrence kinds.
    ''' </summary>
    Public Enum AppointmentType
        Normal = 0
        Pattern = 1
        Occurrence = 2
        ChangedOccurrence = 3
        DeletedOccurrence = 4
        Bp_Allied_Health = 1
        Meeting = 2
        Casual = 3
    End Enum

    ''' <summary>
    ''' Appointment status ids (AppointmentStatus.Id): the scheduler's, and the program's own system
    ''' statuses Waiting and Cancelled that the edit form sets for an online booking.
    ''' </summary>
    Public Enum AppointmentStatusType
        Free = 0
        Tentative = 1
        Busy = 2
        OutOfOffice = 3
        WorkingElsewhere = 4
        Custom = 5
        Waiting = 8
        Cancelled = 9
    End Enum

End Namespace

''' <summary>
''' Appointments.AppointmentTypeID as the appointment edit form chooses it.
''' </summary>
Public Enum AppointmentType_Enum
    Client = 1
    Meeting = 2
    Casual = 3
End Enum
