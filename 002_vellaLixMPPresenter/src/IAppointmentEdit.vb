Imports DevExpress.XtraScheduler

Public Interface IAppointmentEdit
    Inherits IGenericApptEdit

    Property apt As Appointment
    Property aptReminder As vellaLix.Data.AppointmentReminder
    Property schedular As MPSchedulerControl
    ReadOnly Property practitionerSchedule As SchedulerStorage

    ''' <summary>
    ''' The client (or meeting type) chosen on the form.
    ''' </summary>
    Property ClientGUID As Guid
    ReadOnly Property QuoteStatus As Integer
    ReadOnly Property AllowAppointmentConflicts As Boolean
    Property ClientAdded As Boolean
    Property SMSReminder As Boolean
    Property EmailReminder As Boolean
    Property PhoneReminder As Boolean

    Function GetAppointment(apt As Appointment) As vellaLix.Data.Appointments
    Function IsIntervalValid() As Boolean
    ''' <summary>
    ''' Asks the user whether to keep times that fall outside the practitioner's working hours.
    ''' </summary>
    Function ContinueWithInvalidTime() As Boolean

    Sub GetClients()
    Sub GetClientReferrals()
    Sub GetUsers()

End Interface
