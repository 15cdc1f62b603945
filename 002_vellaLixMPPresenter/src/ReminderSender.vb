Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Net.Mail

''' <summary>
''' Sends an appointment's reminder by SMS or e-mail and records it: a Contacts row for the client
''' (kind ReminderType.SMS or ReminderType.Email, with the gateway's message id) and the sent flag
''' of the appointment's reminder. The text is the default template of that kind with the
''' appointment's values merged in.
''' </summary>
Friend Class ReminderSender

    ''' <summary>
    ''' The login of the gateway the view names, handed to the gateway classes.
    ''' </summary>
    Private Class GatewayLogin
        Implements ISMS
        Private ReadOnly _helper As ISMSHelper
        Public Sub New(helper As ISMSHelper)
            _helper = helper
        End Sub
        Public ReadOnly Property Username As String Implements ISMS.Username
            Get
                Return _helper.SMSUsername
            End Get
        End Property
        Public ReadOnly Property Password As String Implements ISMS.Password
            Get
                Return _helper.SMSPassword
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The gateway of the provider the view's SMS settings name.
    ''' </summary>
    Public Shared Function Gateway(ByVal helper As ISMSHelper) As ISMSInfo
        Select Case helper.Provider
            Case ApplicationEnums.SMSProvider.MessageMedia
                Return New SMSInfoMessageMedia(New GatewayLogin(helper))
            Case Else
                Return New SMSInfoSMSCentral(New GatewayLogin(helper))
        End Select
    End Function

    ''' <summary>
    ''' The default template text of a kind (ReminderType), or "" when there is none.
    ''' </summary>
    Public Shared Function TemplateText(ByVal session As Session, ByVal kind As ApplicationEnums.ReminderType) As String
        Dim t = session.FindObject(Of Templates)(CriteriaOperator.Parse("[ContactTypeID] = ? And [DefaultTemplate] = True", CInt(kind)))
        If t Is Nothing Then t = session.FindObject(Of Templates)(CriteriaOperator.Parse("[ContactTypeID] = ?", CInt(kind)))
        Return If(t Is Nothing, "", If(t.TemplateText, ""))
    End Function

    ''' <summary>
    ''' The reminder text: the template with [ClientFirstName], [ClientName], [AppointmentDate],
    ''' [AppointmentTime], [Practitioner], [Location] and [PracticeName] filled in; without a template,
    ''' a plain sentence with the same facts.
    ''' </summary>
    Public Shared Function MergeText(ByVal template As String, ByVal appointment As Appointments, ByVal practiceName As String) As String
        Dim session = appointment.Session
        Dim practitioner = session.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", appointment.PractitionerID))
        Dim location = session.FindObject(Of Locations)(CriteriaOperator.Parse("[LocationID] = ?", appointment.AppointmentLocationID))
        Dim client = appointment.Client
        If String.IsNullOrEmpty(template) Then
            template = "Dear [ClientFirstName], this is a reminder of your appointment on [AppointmentDate] at [AppointmentTime] with [Practitioner]. [PracticeName]"
        End If
        Return template.Replace("[ClientFirstName]", If(client Is Nothing, "", client.FirstName)) _
                       .Replace("[ClientName]", If(client Is Nothing, "", client.ClientFirstLastName)) _
                       .Replace("[AppointmentDate]", appointment.AppointmentStartTime.ToString("dddd d MMMM yyyy")) _
                       .Replace("[AppointmentTime]", appointment.AppointmentStartTime.ToString("h:mm tt")) _
                       .Replace("[Practitioner]", If(practitioner Is Nothing, "", practitioner.UserFirstLastName)) _
                       .Replace("[Location]", If(location Is Nothing, "", location.Location)) _
                       .Replace("[PracticeName]", If(practiceName, "")).Trim()
    End Function

    Public Shared Function Reminder(ByVal appointment As Appointments) As AppointmentReminder
        Return appointment.Session.FindObject(Of AppointmentReminder)(CriteriaOperator.Parse("[Appointment.AppointmentGUID] = ?", appointment.AppointmentGUID))
    End Function

    ''' <summary>
    ''' The contact type of a kind of message: the one numbered as the kind (as the message
    ''' templates are), else the one named as it ("SMS", "Email", as uSMS records by).
    ''' </summary>
    Public Shared Function ContactType(ByVal session As Session, ByVal kind As ApplicationEnums.ReminderType) As ContactTypes
        Return If(session.GetObjectByKey(Of ContactTypes)(CInt(kind)),
                  session.FindObject(Of ContactTypes)(CriteriaOperator.Parse("[ContactType] = ?", kind.ToString())))
    End Function

    Private Shared Function RecordContact(ByVal appointment As Appointments, ByVal kind As ApplicationEnums.ReminderType, ByVal text As String, ByVal userID As Integer) As Contacts
        Dim session = appointment.Session
        Dim c As New Contacts(session)
        c.ContactGUID = Guid.NewGuid
        c.Client = appointment.Client
        c.ContactTypes = ContactType(session, kind)
        c.ContactDate = Today
        c.ContactTime = Now
        c.MessageDetail = text
        c.ReminderAppointmentDate = appointment.AppointmentStartTime
        c.UserID = userID
        Return c
    End Function

    ''' <summary>
    ''' Sends the SMS reminder of the appointment to the mobile number and records it. Returns the
    ''' gateway's message id ("ERR …" when the gateway refused it, and then nothing is marked sent).
    ''' </summary>
    Public Shared Function SendSMS(ByVal view As EmailAndSMS.ISendSMS, ByVal helper As ISMSHelper, ByVal mps As MPSettings, ByVal appointment As Appointments,
                                   ByVal mobileNumber As String, ByVal userID As Integer,
                                   Optional ByVal messageType As ApplicationEnums.ReminderType = ApplicationEnums.ReminderType.SMS) As String
        Dim text = MergeText(TemplateText(appointment.Session, messageType), appointment, mps.PracticeName)
        Dim gw = Gateway(helper)
        Dim msgID As String = gw.SendMsg(text, mobileNumber, view.SMSHeader, helper.ReplyOption)
        Dim c = RecordContact(appointment, ApplicationEnums.ReminderType.SMS, text, userID)
        c.SMSMsgID = msgID
        c.SMSSessionID = gw.UserInfo
        c.SMSResult = If(msgID.StartsWith("ERR"), SMSResultCode.ErrorWithMessage, SMSResultCode.MessageQueued)
        ' A confirmation of the booking is not the reminder, which is still to be sent.
        If Not msgID.StartsWith("ERR") AndAlso messageType <> ApplicationEnums.ReminderType.ConfirmationMessage Then
            Dim r = Reminder(appointment)
            If r IsNot Nothing Then r.AppointmentSMSReminderSent = True
        End If
        CommitSession(appointment.Session)
        Return msgID
    End Function

    ''' <summary>
    ''' Sends the e-mail reminder of the appointment through the practice's SMTP host and records it.
    ''' </summary>
    Public Shared Sub SendEmail(ByVal view As EmailAndSMS.ISendEmail, ByVal mps As MPSettings, ByVal appointment As Appointments, ByVal address As String, ByVal userID As Integer)
        Dim text = MergeText(TemplateText(appointment.Session, ApplicationEnums.ReminderType.Email), appointment, mps.PracticeName)
        Using message As New MailMessage(view.SendFromEmailAddress, address, "Appointment reminder - " & mps.PracticeName, text)
            Using smtp As New SmtpClient(view.SMTPHostIDAddress, If(mps.SMTPPort > 0, mps.SMTPPort, 25))
                smtp.EnableSsl = mps.SMTPUseSSL
                If Not String.IsNullOrEmpty(mps.SMTPUsername) Then smtp.Credentials = New Net.NetworkCredential(mps.SMTPUsername, mps.SMTPPassword)
                If mps.SMTPTimeout > 0 Then smtp.Timeout = mps.SMTPTimeout
                smtp.Send(message)
            End Using
        End Using
        RecordContact(appointment, ApplicationEnums.ReminderType.Email, text, userID)
        Dim r = Reminder(appointment)
        If r IsNot Nothing Then r.AppointmentEmailReminderSent = True
        CommitSession(appointment.Session)
    End Sub

    Public Shared Sub CommitSession(ByVal session As Session)
        If TypeOf session Is UnitOfWork Then
            DirectCast(session, UnitOfWork).CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' The client's primary (or first) e-mail address, or "".
    ''' </summary>
    Public Shared Function EmailAddress(ByVal client As Client) As String
        If client Is Nothing Then Return ""
        Dim best As Email = Nothing
        For Each e As Email In client.Emails
            If Not String.IsNullOrEmpty(e.EmailAddress) AndAlso Not e.Unsubscribed AndAlso (best Is Nothing OrElse e.PrimaryEmail) Then best = e
        Next
        Return If(best Is Nothing, "", best.EmailAddress)
    End Function

    ''' <summary>
    ''' The client's first mobile number, or "".
    ''' </summary>
    Public Shared Function MobileNumber(ByVal client As Client) As String
        If client Is Nothing Then Return ""
        Return client.MobilePhoneNumbers.Split(","c)(0).Trim()
    End Function

End Class
