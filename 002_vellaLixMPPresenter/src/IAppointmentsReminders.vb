' The members that reminder and incoming-message handling need from a form: the current
' appointment and reminder, incoming SMS tasks and secure messages, settings, and reload
' operations.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IAppointmentsReminders

    Property Appointment As Appointments
    Property AppointmentReminder As AppointmentReminder
    Property IncomingSMSList() As XPCollection(Of Task)
    Property IncomingSecureMessageList() As List(Of SecureMessageDetails)
    ReadOnly Property MPS As MPSettings
    ReadOnly Property SMSHelper() As ISMSHelper
    ReadOnly Property UserID() As Integer

    Sub CheckForNewAppointments()
    Sub LoadWaitListClients()
    Sub RefreshClients()
    Sub ReloadAppointments()

End Interface
