Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' Reminders, SMS and notes between users (jobs.md §10), run from the main window as a user runs
' them behind the licence check. The SMS provider's gateway is a service on the internet that
' can't be had here: the tests send web requests through a proxy address on this machine where
' nothing listens, so that no request leaves it, and show what the program does when the gateway
' can't be reached.
Public Class MessagesTests

    ' Signs Pat Lee in at the rooms; Mia Roe, whose mobile is 0412 345 678, is a client.
    Private Shared Function LogInWithClient(dbName As String) As Guid
        ProgramStart.LogInAtRooms(dbName)
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = False
        Global.My.MyApplication.MPS.ShowClientDetailsOnStartup = False
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Mia", .LastName = "Roe", .ClientEntryTypeID = CEntryType.CurrentClient}
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0412 345 678", .PhoneType = New PhoneType(uow) With {.PhoneType_ = "Mobile", .IsMobilePhoneType = True}})
            uow.CommitChanges()
            Return c.ClientGUID
        End Using
    End Function

    Private Shared Function SMSContacts(clientGUID As Guid) As List(Of Contacts)
        Using s As New Session(XpoDefault.DataLayer)
            Return New XPCollection(Of Contacts)(s).Where(Function(c) c.Client IsNot Nothing AndAlso c.Client.ClientGUID = clientGUID).ToList()
        End Using
    End Function

    <Fact>
    Public Sub RemindersListTomorrowsSMSReminderAndSendRecordsTheUnreachableGateway()
        Dim clientGUID = LogInWithClient("vellaLixTestMessagesReminders")
        With Global.My.MyApplication.MPS
            .SMSProvider = "SMSCentral" : .SMSCentralUsername = "clinic" : .SMSCentralPassword = "secret"
        End With
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim start = Today.AddDays(1).AddHours(9)
            Dim a As New Appointments(uow) With {.Client = uow.GetObjectByKey(Of Client)(clientGUID), .PractitionerID = Global.My.MyApplication.CurrentUser.UserID,
                                                 .AppointmentDate = start.Date, .AppointmentStartTime = start, .AppointmentEndTime = start.AddHours(1), .AppointmentTypeID = 1}
            Dim r As New AppointmentReminder(uow) With {.Appointment = a, .AppointmentSMSReminder = True}
            uow.CommitChanges()
        End Using
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Dim main As MainForm = Nothing
        Try
            Assert.Empty(ProgramStart.ShowMainForm(main))
            Dim shown = main
            Assert.Empty(Dialogs.Answer(Sub() shown.barbtnitmReminders.PerformClick()))
            Dim form = DirectCast(Application.OpenForms("Reminders"), Reminders)
            ' The window opens on today's reminders; the user picks tomorrow.
            form.dteRemindersNav.SetDate(Today.AddDays(1))
            Assert.Equal(1, form.gvReminders.RowCount)
            Assert.Equal("Mia Roe", form.gvReminders.GetRowCellValue(0, "ClientFirstLastName"))

            ' Send SMS: the report the program shows names the reminder that failed and why.
            Dim report As String = Nothing
            Dialogs.Answer(Sub() form.btnSendSMS.PerformClick(), drive:=Sub(d) report = DirectCast(d, FormMessageSendReport).meMessage.Text)
            Assert.True(report.Contains("Mia Roe failed. (Remarks: The SMS gateway refused the message: ERR "), report)
            Assert.Contains("1 error(s) encountered.", report)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
            If main IsNot Nothing Then ProgramStart.CloseMainForm(main)
        End Try
        ' The attempt is in the client's history as an SMS that went wrong; the reminder is still due.
        Dim sms = SMSContacts(clientGUID).Single()
        Assert.Equal(CInt(SMSResultCode.ErrorWithMessage), sms.SMSResult)
        Assert.StartsWith("Dear Mia, this is a reminder of your appointment", sms.MessageDetail)
        Using s As New Session(XpoDefault.DataLayer)
            Assert.False(New XPCollection(Of AppointmentReminder)(s).Single().AppointmentSMSReminderSent)
        End Using
    End Sub

    <Fact>
    Public Sub SendSMSFromTheClientWindowIsRefusedWithoutAnSMSAccount()
        Dim clientGUID = LogInWithClient("vellaLixTestMessagesSMSSingle")
        Dim main As MainForm = Nothing
        Try
            Assert.Empty(ProgramStart.ShowMainForm(main))
            Dim shown = main
            Assert.Empty(Dialogs.Answer(Sub() shown.GetClientView(clientGUID)))
            Dim form = DirectCast(Application.OpenForms("ClientForm"), ClientForm)
            Dim numbers As New List(Of String)
            Dim said = Dialogs.Answer(Sub() form.btnSendSMS.PerformClick(),
                                      drive:=Sub(d)
                                                 Dim sms = DirectCast(d, SMSSingle)
                                                 numbers.AddRange(sms.ddMobileNumber.Properties.Items.Cast(Of String)())
                                                 sms.txtMsg.Text = "Your results are in."
                                                 sms.btnOK.PerformClick()
                                             End Sub)
            Assert.Equal({"0412 345 678"}, numbers)
            Assert.Contains("SMS Account Details Check: SMS Account Information has not been entered in the Options form.", said)
        Finally
            ' Closing the main window with the client window open shows a dialog: the user answers No.
            Dim shown = main
            If main IsNot Nothing Then Dialogs.Answer(Sub() ProgramStart.CloseMainForm(shown), DialogResult.No)
        End Try
        Assert.Empty(SMSContacts(clientGUID))
    End Sub

    <Fact>
    Public Sub PopupNoteFromTheAppointmentBookIsShownToTheOtherUserWhenTheirWindowChecks()
        LogInWithClient("vellaLixTestMessagesNotes")
        Dim other = Global.My.MyApplication.ActiveUserList.Single(Function(u) u.UserFirstLastName = "Default User")
        Dim main As MainForm = Nothing
        Try
            Assert.Empty(ProgramStart.ShowMainForm(main))
            Dim shown = main
            Assert.Empty(Dialogs.Answer(Sub() shown.barbtnitmAppointments.PerformClick()))
            Dim book = DirectCast(Application.OpenForms("AppointmentBookView"), AppointmentBookView)
            Dim said = Dialogs.Answer(Sub() book.btnNewNote.PerformClick(),
                                      drive:=Sub(d)
                                                 Dim note = DirectCast(d, NewNoteView)
                                                 note.chkSendAsPopup.Checked = True
                                                 note.ddUsers.EditValue = other.UserID
                                                 note.NoteTextMemoEdit.Text = "Mia Roe called, please ring back"
                                                 note.btnOK.PerformClick()
                                             End Sub)
            Assert.Equal({"NewNoteView"}, said)
            Using s As New Session(XpoDefault.DataLayer)
                Dim stored = New XPCollection(Of Notes)(s).Single()
                Assert.True(stored.SendAsPopup)
                Assert.Equal(other.UserID, stored.SendToUserID)
            End Using

            ' The other user is signed in; their window checks for notes when its timer fires.
            Global.My.MyApplication.CurrentUser = other
            main.NotificationTimer.Interval = 100
            Dim until = Now.AddSeconds(20)
            While main.AlertControl1.AlertFormList.Count = 0 AndAlso Now < until
                Application.DoEvents()
            End While
            Assert.Equal("Mia Roe called, please ring back", main.AlertControl1.AlertFormList.Single().Info.Text)
        Finally
            If main IsNot Nothing Then ProgramStart.CloseMainForm(main)
        End Try
    End Sub

End Class
