' Contract for the reminders view, which sends e-mail and SMS through its inherited interfaces. It
' holds the appointment table and the selected row, and supplies the address, mobile number, SMS
' settings and override checks used when sending.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface IReminders
    Inherits EmailAndSMS.ISendEmail, EmailAndSMS.ISendSMS

    Property AppointmentList As DataTable
    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)
    ReadOnly Property CountryCode As String
    ReadOnly Property MPS As MPSettings
    ReadOnly Property SMSHelper As ISMSHelper
    Property SMSMessage() As Contacts
    Property SelectedRow As DataRow
    ReadOnly Property UserID() As Integer

    Function GetEmailAddress() As String
    Function GetMobileNumber() As String
    Function SendEmailOverride() As Boolean
    Function SendSMSOverride() As Boolean
    Sub StartUpCheckCreditWarning()

End Interface
