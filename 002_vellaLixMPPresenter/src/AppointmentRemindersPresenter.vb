Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

''' <summary>
''' The reminders sent from the appointment book for the appointment chosen there (the view's
''' Appointment and AppointmentReminder): SMS, e-mail and phone, and the client list of the book.
''' </summary>
Public Class AppointmentRemindersPresenter

    Private _view As IAppointmentsReminders

    Public Sub New(ByVal view As IAppointmentsReminders)
        _view = view
    End Sub

    ''' <summary>
    ''' Gives the book the clients the user may see.
    ''' </summary>
    Public Sub GetClients()
        Dim book = TryCast(_view, IAppointmentBook)
        If book IsNot Nothing Then book.ClientList = UserVisibleClientList.GetList(False, False, False, False, False, -1)
    End Sub

    ''' <summary>
    ''' Sends the chosen appointment's SMS (a reminder, or a confirmation for ReminderType
    ''' SMSConfirmation). False, with the reason in strError, when it could not be sent.
    ''' </summary>
    Public Function SendAppointmentSMS(ByVal MPS As MPSettings, ByVal messageType As ApplicationEnums.ReminderType, Optional ByRef strError As String = "") As Boolean
        Dim appointment = _view.Appointment
        Dim sender = TryCast(_view, EmailAndSMS.ISendSMS)
        If appointment Is Nothing OrElse sender Is Nothing Then
            strError = "No appointment is selected."
            Return False
        End If
        If _view.SMSHelper Is Nothing OrElse Not _view.SMSHelper.SMSDetailsEntered() Then
            strError = "The SMS account details have not been entered in the Options."
            Return False
        End If
        Dim mobile = ReminderSender.MobileNumber(appointment.Client)
        If mobile = "" Then
            strError = "The client has no mobile number."
            Return False
        End If
        Try
            Dim msgID = ReminderSender.SendSMS(sender, _view.SMSHelper, MPS, appointment, mobile, _view.UserID, messageType)
            If msgID.StartsWith("ERR") Then
                strError = msgID
                Return False
            End If
            Return True
        Catch ex As Exception
            strError = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the chosen appointment's e-mail reminder; False when the client has no address.
    ''' </summary>
    Public Function SendAppointmentEmail(ByVal MPS As MPSettings) As Boolean
        Dim appointment = _view.Appointment
        Dim sender = TryCast(_view, EmailAndSMS.ISendEmail)
        If appointment Is Nothing OrElse sender Is Nothing Then Return False
        Dim address = ReminderSender.EmailAddress(appointment.Client)
        If address = "" OrElse String.IsNullOrEmpty(sender.SMTPHostIDAddress) Then Return False
        ReminderSender.SendEmail(sender, MPS, appointment, address, _view.UserID)
        Return True
    End Function

    ''' <summary>
    ''' Records that the client was phoned about the chosen appointment.
    ''' </summary>
    Public Sub SendAppointmentPhone()
        Dim reminder = _view.AppointmentReminder
        If reminder Is Nothing Then Return
        reminder.AppointmentPhoneReminderSent = True
        ReminderSender.CommitSession(reminder.Session)
    End Sub

    ''' <summary>
    ''' Warns when the SMS credit has fallen below the level the settings name.
    ''' </summary>
    Public Sub CheckCreditWarning(ByVal MPS As MPSettings)
        ReminderPresenter.WarnIfCreditIsLow(MPS, _view.SMSHelper)
    End Sub

End Class
