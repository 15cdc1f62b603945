Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Mail
Imports vellaLix.Data

''' <summary>
''' Sends e-mail through the SMTP server the settings name (System.Net.Mail): letters, appointment
''' lists, appointment change notices and SMS sent through an e-mail gateway. The server, login,
''' port, SSL and sender start from the settings and may be changed before sending (the Reminders
''' options page tests other values this way).
''' </summary>
Public Class uEmail

    Public Enum EmailMessageType
        Unspecified = 0
        Adhoc = 1
        AppointmentChange = 2
        Letter = 3
        RTF = 4
    End Enum

    Public Property SMTPServer As String
    Public Property SMTPPort As Integer
    Public Property SMTPUsername As String
    Public Property SMTPPassword As String
    Public Property UseSSL As Boolean
    Public Property SMTPSendFromAddress As String
    Public Property SMTPSendFromName As String
    Public Property Sendername As String
    Public Property AdhocEmailSubjectLine As String
    Private ReadOnly _timeout As Integer
    Private ReadOnly _practiceName As String

    Public Sub New(ByVal settings As MPSettings)
        SMTPServer = settings.SMTPServer
        SMTPPort = If(settings.SMTPPort > 0, settings.SMTPPort, 25)
        SMTPUsername = settings.SMTPUsername
        SMTPPassword = settings.SMTPPassword
        UseSSL = settings.SMTPUseSSL
        SMTPSendFromAddress = settings.UserEmailAddress
        SMTPSendFromName = settings.PracticeName
        Sendername = settings.PracticeName
        _practiceName = settings.PracticeName
        _timeout = settings.SMTPTimeout
    End Sub

    ''' <summary>
    ''' The client's e-mail address: the primary one, else the first that is not unsubscribed;
    ''' empty when the client has none.
    ''' </summary>
    Public Function GetEmailAddress(ByVal client As Client) As String
        If client Is Nothing Then Return String.Empty
        Dim usable = client.Emails.Where(Function(e) Not e.Unsubscribed AndAlso Not String.IsNullOrEmpty(e.EmailAddress)).ToList()
        Dim chosen As Email = If(usable.FirstOrDefault(Function(e) e.PrimaryEmail), usable.FirstOrDefault())
        Return If(chosen Is Nothing, String.Empty, chosen.EmailAddress)
    End Function

    ''' <summary>
    ''' Sends one message to the recipients, with the files attached. Without a subject the message
    ''' type gives one. ShowErrors reports a failure in a message box (the caller is a person
    ''' waiting for the result); PlainText sends the body as text rather than HTML (e-mail to SMS
    ''' gateways). True when the server accepted the message.
    ''' </summary>
    Public Function SendEmailEx(ByVal recipients As List(Of String), ByVal body As String, ByVal messageType As EmailMessageType,
                                ByVal attachments As List(Of String), ByVal ShowErrors As Boolean, ByVal PlainText As Boolean,
                                ByVal subject As String) As Boolean
        Try
            If String.IsNullOrEmpty(SMTPServer) Then Throw New InvalidOperationException("No SMTP server is set in the options.")
            If recipients Is Nothing OrElse recipients.Count = 0 Then Throw New ArgumentException("The message has no recipient.")
            If String.IsNullOrEmpty(SMTPSendFromAddress) Then Throw New InvalidOperationException("No sender e-mail address is set for this user.")

            Using message As New MailMessage()
                message.From = New MailAddress(SMTPSendFromAddress, If(SMTPSendFromName, Sendername))
                For Each recipient As String In recipients.Where(Function(r) Not String.IsNullOrWhiteSpace(r))
                    message.To.Add(recipient.Trim())
                Next
                message.Subject = If(String.IsNullOrEmpty(subject), DefaultSubject(messageType), subject)
                message.Body = If(PlainText, body, Net.WebUtility.HtmlEncode(If(body, String.Empty)).Replace(vbCrLf, "<br/>").Replace(vbLf, "<br/>"))
                message.IsBodyHtml = Not PlainText
                If attachments IsNot Nothing Then
                    For Each file As String In attachments.Where(Function(f) Not String.IsNullOrEmpty(f))
                        message.Attachments.Add(New Attachment(file))
                    Next
                End If

                Using client As New SmtpClient(SMTPServer, SMTPPort)
                    client.EnableSsl = UseSSL
                    If _timeout > 0 Then client.Timeout = _timeout
                    If Not String.IsNullOrEmpty(SMTPUsername) Then
                        client.Credentials = New NetworkCredential(SMTPUsername, SMTPPassword)
                    End If
                    client.Send(message)
                End Using
            End Using
            Return True
        Catch ex As Exception
            If ShowErrors Then
                MessageBox.Show(String.Format("The e-mail could not be sent:{0}{1}", Environment.NewLine, ex.Message), "E-mail", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

    Private Function DefaultSubject(ByVal messageType As EmailMessageType) As String
        Select Case messageType
            Case EmailMessageType.Adhoc
                Return If(String.IsNullOrEmpty(AdhocEmailSubjectLine), "Message from " & _practiceName, AdhocEmailSubjectLine)
            Case EmailMessageType.AppointmentChange
                Return "Appointment change"
            Case EmailMessageType.Letter
                Return "Letter from " & _practiceName
            Case Else
                Return If(String.IsNullOrEmpty(AdhocEmailSubjectLine), "Message from " & _practiceName, AdhocEmailSubjectLine)
        End Select
    End Function

End Class
