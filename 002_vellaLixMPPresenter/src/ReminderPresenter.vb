Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' The reminders screen: the appointments of a day that want a reminder (by default the next
''' day's), sending them by SMS or e-mail, the SMS messages sent and their delivery results.
''' </summary>
Public Class ReminderPresenter

    Public Enum ReminderType
        All = 0
        SMS = 1
        Email = 2
        Phone = 3
    End Enum

    Private _view As IReminders
    Private _uow As UnitOfWork
    Private _smsUow As UnitOfWork
    Private _appointmentReminderList As DataTable
    Private _smsMessageList As XPCollection(Of Contacts)

    Public Sub New(ByVal view As IReminders)
        _view = view
        AppointmentDate = Today.AddDays(1)
        ActiveReminderType = ReminderType.All
    End Sub

    Public Property ActiveReminderType As ReminderType
    Public Property AppointmentDate As Date

    Public ReadOnly Property AppointmentReminderList() As DataTable
        Get
            Return _appointmentReminderList
        End Get
    End Property

    Public ReadOnly Property SMSMessageList() As XPCollection(Of Contacts)
        Get
            Return _smsMessageList
        End Get
    End Property

    Private Function Wants(ByVal r As AppointmentReminder) As Boolean
        Select Case ActiveReminderType
            Case ReminderType.SMS
                Return r.AppointmentSMSReminder
            Case ReminderType.Email
                Return r.AppointmentEmailReminder
            Case ReminderType.Phone
                Return r.AppointmentPhoneReminder
            Case Else
                Return r.AppointmentSMSReminder OrElse r.AppointmentEmailReminder OrElse r.AppointmentPhoneReminder
        End Select
    End Function

    ''' <summary>
    ''' Lists the appointments of AppointmentDate, not cancelled, whose reminder asks for the active
    ''' kind of reminder, in start order.
    ''' </summary>
    Public Sub GetAppointments()
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        Dim table As New DataTable("AppointmentReminders")
        With table.Columns
            .Add("AppointmentGUID", GetType(Guid))
            .Add("ClientGUID", GetType(Guid))
            .Add("ClientFirstLastName", GetType(String))
            .Add("AppointmentStartTime", GetType(DateTime))
            .Add("PractitionerName", GetType(String))
            .Add("UserID", GetType(Integer))
            .Add("MobilePhone", GetType(String))
            .Add("EmailAddress", GetType(String))
            .Add("AppointmentSMSReminder", GetType(Boolean))
            .Add("AppointmentSMSReminderSent", GetType(Boolean))
            .Add("AppointmentEmailReminder", GetType(Boolean))
            .Add("AppointmentEmailReminderSent", GetType(Boolean))
            .Add("AppointmentPhoneReminder", GetType(Boolean))
            .Add("AppointmentPhoneReminderSent", GetType(Boolean))
        End With
        Dim reminders As New XPCollection(Of AppointmentReminder)(_uow,
            CriteriaOperator.Parse("[Appointment.AppointmentStartTime] >= ? And [Appointment.AppointmentStartTime] < ? And [Appointment.AppointmentCancelled] = False",
                                   AppointmentDate.Date, AppointmentDate.Date.AddDays(1)))
        For Each r As AppointmentReminder In reminders.OrderBy(Function(x) x.Appointment.AppointmentStartTime)
            If Not Wants(r) Then Continue For
            Dim a = r.Appointment
            Dim practitioner = _uow.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", a.PractitionerID))
            table.Rows.Add(a.AppointmentGUID, If(a.Client Is Nothing, Guid.Empty, a.Client.ClientGUID), If(a.Client Is Nothing, "", a.Client.ClientFirstLastName),
                           a.AppointmentStartTime, If(practitioner Is Nothing, "", practitioner.UserFirstLastName), a.PractitionerID,
                           ReminderSender.MobileNumber(a.Client), ReminderSender.EmailAddress(a.Client),
                           r.AppointmentSMSReminder, r.AppointmentSMSReminderSent, r.AppointmentEmailReminder, r.AppointmentEmailReminderSent,
                           r.AppointmentPhoneReminder, r.AppointmentPhoneReminderSent)
        Next
        _appointmentReminderList = table
        _view.AppointmentList = table
        _view.ClientList = UserVisibleClientList.GetList(True, False, False, True, False, -1)
    End Sub

    Private Function SelectedAppointment() As Appointments
        Dim row As DataRow = _view.SelectedRow
        If row Is Nothing Then Throw New InvalidOperationException("No appointment is selected.")
        If _uow Is Nothing Then _uow = New UnitOfWork(XpoDefault.DataLayer)
        Return _uow.GetObjectByKey(Of Appointments)(CType(row("AppointmentGUID"), Guid))
    End Function

    ''' <summary>
    ''' Sends the SMS reminder of the selected row. A reminder already sent is sent again only if
    ''' the user agrees; a client without a mobile number gets the one the user types.
    ''' </summary>
    Public Sub SendAppointmentSMS(ByVal MPS As MPSettings)
        Dim appointment = SelectedAppointment()
        Dim reminder = ReminderSender.Reminder(appointment)
        If reminder IsNot Nothing AndAlso reminder.AppointmentSMSReminderSent AndAlso Not _view.SendSMSOverride() Then Return
        Dim mobile = ReminderSender.MobileNumber(appointment.Client)
        If mobile = "" Then mobile = _view.GetMobileNumber()
        If String.IsNullOrEmpty(mobile) Then Return
        Dim msgID = ReminderSender.SendSMS(_view, _view.SMSHelper, MPS, appointment, mobile, _view.UserID)
        If msgID.StartsWith("ERR") Then Throw New InvalidOperationException("The SMS gateway refused the message: " & msgID)
    End Sub

    ''' <summary>
    ''' Sends the e-mail reminder of the selected row, asking as SendAppointmentSMS does.
    ''' </summary>
    Public Sub SendAppointmentEmail(ByVal MPS As MPSettings)
        Dim appointment = SelectedAppointment()
        Dim reminder = ReminderSender.Reminder(appointment)
        If reminder IsNot Nothing AndAlso reminder.AppointmentEmailReminderSent AndAlso Not _view.SendEmailOverride() Then Return
        Dim address = ReminderSender.EmailAddress(appointment.Client)
        If address = "" Then address = _view.GetEmailAddress()
        If String.IsNullOrEmpty(address) Then Return
        ReminderSender.SendEmail(_view, MPS, appointment, address, _view.UserID)
    End Sub

    ''' <summary>
    ''' The SMS messages sent, by the day of the appointment they remind of (dateMode 0) or by the
    ''' day they were sent (1), with the table of delivery result codes.
    ''' </summary>
    Public Sub GetSMSMessages(ByVal dateMode As Integer)
        _smsUow = New UnitOfWork(XpoDefault.DataLayer)
        Dim field As String = If(dateMode = 1, "ContactDate", "ReminderAppointmentDate")
        _smsMessageList = New XPCollection(Of Contacts)(_smsUow,
            CriteriaOperator.Parse(String.Format("([ContactTypes.ContactTypeID] = ? Or [ContactTypes.ContactType] = ?) And [SMSResult] <> ? And [{0}] >= ? And [{0}] < ?", field),
                                   CInt(ApplicationEnums.ReminderType.SMS), ApplicationEnums.ReminderType.SMS.ToString(), CInt(SMSResultCode.SMSReply), AppointmentDate.Date, AppointmentDate.Date.AddDays(1)))
        _view.SMSMessageList = _smsMessageList
        _view.SMSResultCodeList = SMSResultCodes()
    End Sub

    ''' <summary>
    ''' The delivery result codes kept in Contacts.SMSResult (SMSResultCode) and their names.
    ''' </summary>
    Public Shared Function SMSResultCodes() As DataTable
        Dim t As New DataTable("SMSResultCodes")
        t.Columns.Add("SMSResult", GetType(Integer))
        t.Columns.Add("Description", GetType(String))
        For Each code As SMSResultCode In [Enum].GetValues(GetType(SMSResultCode))
            t.Rows.Add(CInt(code), Text.RegularExpressions.Regex.Replace(code.ToString(), "(?<=[a-z])(?=[A-Z])", " "))
        Next
        Return t
    End Function

    ''' <summary>
    ''' Asks the gateway for the delivery result of a message and gives its SMSResultCode.
    ''' </summary>
    Public Function CheckSMSResultCode(ByVal smsMsgID As String) As SMSResultCode
        Return ResultCode(ReminderSender.Gateway(_view.SMSHelper).QueryMsgResult(smsMsgID))
    End Function

    ''' <summary>
    ''' A gateway's status reply as an SMSResultCode: a number is taken as the code, words by meaning.
    ''' </summary>
    Friend Shared Function ResultCode(ByVal reply As String) As SMSResultCode
        Dim code As Integer
        If Integer.TryParse(reply, code) Then Return CType(code, SMSResultCode)
        Dim text = If(reply, "").ToLowerInvariant()
        If text.Contains("undeliver") OrElse text.Contains("fail") Then Return SMSResultCode.ErrorDeliveringMessage
        If text.Contains("deliver") Then Return SMSResultCode.Delivered
        If text.Contains("expire") Then Return SMSResultCode.MessageExpired
        If text.Contains("cancel") Then Return SMSResultCode.Cancelled
        If text.Contains("later") OrElse text.Contains("schedul") Then Return SMSResultCode.MessageQueuedForLaterDelivery
        If text.Contains("queue") OrElse text.Contains("pending") OrElse text.Contains("enroute") Then Return SMSResultCode.MessageQueued
        If text.Contains("sent") OrElse text.Contains("submit") OrElse text.Contains("processed") Then Return SMSResultCode.AllOK
        If text.Contains("rout") Then Return SMSResultCode.RoutingError
        If text.Contains("error") OrElse text.Contains("reject") Then Return SMSResultCode.ErrorWithMessage
        If text.Contains("unknown") Then Return SMSResultCode.MessageUnknown
        Return SMSResultCode.Unknown
    End Function

    ''' <summary>
    ''' Saves the result codes set on the listed messages.
    ''' </summary>
    Public Sub UpdateContacts()
        If _smsUow IsNot Nothing Then _smsUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Warns when the SMS credit has fallen below the level the settings name. (The view's
    ''' StartUpCheckCreditWarning calls this, so the warning is shown here.)
    ''' </summary>
    Public Sub CheckCreditWarning(ByVal MPS As MPSettings)
        WarnIfCreditIsLow(MPS, _view.SMSHelper)
    End Sub

    Friend Shared Sub WarnIfCreditIsLow(ByVal MPS As MPSettings, ByVal helper As ISMSHelper)
        If CreditIsLow(MPS, helper) Then
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Your SMS credit is below {0} messages. Please buy more credit to keep sending reminders.", MPS.MessageMediaCreditWarningCredits),
                                                       "SMS credit low", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Friend Shared Function CreditIsLow(ByVal MPS As MPSettings, ByVal helper As ISMSHelper) As Boolean
        If Not MPS.MessageMediaCreditWarning OrElse helper Is Nothing OrElse Not helper.SMSDetailsEntered() Then Return False
        Dim balance As Double
        If Not Double.TryParse(ReminderSender.Gateway(helper).QueryBalance(), balance) Then Return False
        Return balance < MPS.MessageMediaCreditWarningCredits
    End Function

End Class
