' A form that serves as the view for a reminder presenter, which it creates with itself as
' argument. It shows appointment reminders and SMS contact results in grids, and answers the
' presenter through interface properties and prompt functions. Date navigators and a radio group
' ask the presenter to reload lists. Before each presenter send call, the send buttons set
' SelectedRow from a grid row. After sending, the form reloads the appointment book if it is open
' and visible, then refetches the reminder list. SMS result checks write result codes onto the
' Contacts rows and then call the presenter's UpdateContacts once.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
Public Class Reminders
    Implements MPPresenter.IReminders
    ''' <summary>
    ''' Built in the constructor with Me, so the presenter and this form hold references to each
    ''' other for the form's lifetime.
    ''' </summary>
    Private ReadOnly presenter As MPPresenter.ReminderPresenter
    ''' <summary>
    ''' A report control docked to fill the SMS replies tab page.
    ''' </summary>
    Private ReadOnly IncomingSMS As IncomingSMSReport

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        ' The presenter must exist before the date handlers are attached below, because those
        ' handlers call it.
        presenter = New MPPresenter.ReminderPresenter(Me)
        presenter.ActiveReminderType = ReminderPresenter.ReminderType.All
        Me.tbpSMSReplies.Image = My.Resources.telephone_info_16

        IncomingSMS = New IncomingSMSReport
        IncomingSMS.Dock = DockStyle.Fill

        Me.tbpSMSReplies.Controls.Add(IncomingSMS)

        ' This is set before the handlers are attached, so setting the sent navigator's starting
        ' date does not trigger a reload.
        dteSentNav.DateTime = Today
        AddHandler dteRemindersNav.EditValueChanged, AddressOf dteReminders_EditValueChanged
        AddHandler dteSentNav.EditValueChanged, AddressOf dteReminders_EditValueChanged

        ' A snapshot of the settings object taken once at construction and returned by MPS. The
        ' other settings properties read My.MyApplication.MPS each time they are called.
        _MPS = My.MyApplication.MPS
    End Sub

#Region " Events "

    ''' <summary>
    ''' Sends reminders for the focused grid row only: email first if that row's email flag is set,
    ''' then SMS if its SMS flag is set. Any exception ends the sequence and is shown in an error
    ''' box.
    ''' </summary>
    Private Sub btnSendNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendNow.Click
        Try
            Me.SelectedRow = CType(Me.gvReminders.GetDataRow(gvReminders.FocusedRowHandle), DataRow)
            If CBool(gvReminders.GetFocusedRowCellValue(colAppointmentEmailReminder)) Then
                ' A Nothing or empty SMTP server exits the whole handler, so the SMS send, the
                ' book reload and the list refresh are skipped as well.
                If SMTPHostIDAddress Is Nothing OrElse SMTPHostIDAddress = "" Then
                    XtraMessageBox.Show("No Outgoing Email Server defined in the Options page.  Please correct this before trying to send emails.", "Email Server not defined", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                Else
                    presenter.SendAppointmentEmail(My.MyApplication.MPS)
                End If
            End If

            If CBool(gvReminders.GetFocusedRowCellValue(colAppointmentSMSReminder)) Then
                presenter.SendAppointmentSMS(My.MyApplication.MPS)
            End If

            ' The appointment book is reloaded only when it exists and is visible.
            If Not IsNothing(MainForm.ApptBook) Then
                If MainForm.ApptBook.Visible Then
                    MainForm.ApptBook.ReloadAppointmentsDirect()
                End If
            End If

            ' Refetches the reminder list so the grid reflects the send that just ran.
            presenter.GetAppointments()
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error sending Confirmation Message{0}Details as follows{0}{0}{1}", vbCrLf, ex.Message), "Error sending message", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both date navigators, and the sender decides which date goes to the
    ''' presenter. Only these two navigators are attached to it, so DirectCast always succeeds.
    ''' </summary>
    Private Sub dteReminders_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DirectCast(sender, DateNavigator).Equals(Me.dteSentNav) Then
            presenter.AppointmentDate = Me.dteSentNav.DateTime
        Else
            presenter.AppointmentDate = Me.dteRemindersNav.DateTime
        End If

        presenter.GetAppointments()
        ' A date change also refreshes the SMS list, using the radio group's value converted to
        ' Integer.
        presenter.GetSMSMessages(CInt(rgrpDate.EditValue))
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' InputBox returns an empty string if the user cancels or leaves it blank.
    ''' </summary>
    Function GetEmailAddress() As String Implements MPPresenter.IReminders.GetEmailAddress
        Return InputBox("This Client does not have an Email address registered" & vbCrLf & "Please enter one below before continuing.", "Email Address required")
    End Function

    ''' <summary>
    ''' Returns True only when the user answers Yes.
    ''' </summary>
    Function SendEmailOverride() As Boolean Implements MPPresenter.IReminders.SendEmailOverride
        Dim result As DialogResult = MessageBox.Show("Email has already been sent to this Client.  Do you wish to send again?", "Message previously sent", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Return (result = Windows.Forms.DialogResult.Yes)
    End Function

    Function SendSMSOverride() As Boolean Implements MPPresenter.IReminders.SendSMSOverride
        Dim result As DialogResult = XtraMessageBox.Show("SMS has already been sent to this Client.  Do you wish to send again?", "Message previously sent", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Return (result = DialogResult.Yes)
    End Function

    Function GetMobileNumber() As String Implements MPPresenter.IReminders.GetMobileNumber
        Return InputBox("This Client does not have an Mobile number registered" & vbCrLf & "Please enter one below before continuing.", "Mobile Phone number required")
    End Function

#End Region

#Region " IReminders Members "

    ''' <summary>
    ''' Binds the client list to the clients dropdown; the view keeps no copy of it.
    ''' </summary>
    WriteOnly Property ClientList As System.Collections.Generic.ICollection(Of UserVisibleClientList) Implements IReminders.ClientList
        Set(ByVal value As System.Collections.Generic.ICollection(Of UserVisibleClientList))
            ddClients.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the presenter's list rather than reading the grid, and the setter only
    ''' binds the table to the grid.
    ''' </summary>
    Property AppointmentList As System.Data.DataTable Implements IReminders.AppointmentList
        Get
            Return Me.presenter.AppointmentReminderList
        End Get
        Set(ByVal value As System.Data.DataTable)
            Me.AppointmentsGridControl.DataSource = value
            Me.AppointmentsGridControl.DataMember = ""
        End Set
    End Property

    Public ReadOnly Property SMSHeader() As String Implements IReminders.SMSHeader
        Get
            Return My.MyApplication.MPS.SMSHeader
        End Get
    End Property

    ''' <summary>
    ''' The getter looks up the contact whose ID is in the focused SMS grid row. The setter stores
    ''' nothing, so its value always comes from the grid focus.
    ''' </summary>
    Property SMSMessage() As vellaLix.Data.Contacts Implements IReminders.SMSMessage
        Get
            Return SMSMessageList.Lookup(CType(Me.gvSMSResults.GetFocusedRowCellValue(colContactID), Guid))
        End Get
        Set(ByVal value As vellaLix.Data.Contacts)

        End Set
    End Property

    ''' <summary>
    ''' The getter returns the presenter's collection, and the setter binds a collection to the
    ''' contacts grid.
    ''' </summary>
    Property SMSMessageList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Contacts) Implements IReminders.SMSMessageList
        Get
            Return presenter.SMSMessageList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Contacts))
            Me.ContactsGridControl.DataSource = value
            Me.ContactsGridControl.DataMember = ""
        End Set
    End Property

    Public ReadOnly Property SMSPassword() As String Implements IReminders.SMSPassword
        Get
            Return My.MyApplication.MPS.SMSAUPassword
        End Get
    End Property

    ''' <summary>
    ''' Column 0 of the table is used as the stored value and column 1 as the displayed text, so the
    ''' table needs at least two columns.
    ''' </summary>
    WriteOnly Property SMSResultCodeList() As System.Data.DataTable Implements IReminders.SMSResultCodeList
        Set(ByVal value As System.Data.DataTable)
            With Me.ddSMSResult
                .DataSource = value
                .DisplayMember = value.Columns(1).ColumnName
                .ValueMember = value.Columns(0).ColumnName
                .ShowHeader = False
            End With
        End Set
    End Property

    Private _MPS As MPSettings

    Public ReadOnly Property SMSUsername() As String Implements IReminders.SMSUsername
        Get
            Return My.MyApplication.MPS.SMSAUUsername
        End Get
    End Property

    Public ReadOnly Property SMTPHostIDAddress() As String Implements IReminders.SMTPHostIDAddress
        Get
            Return My.MyApplication.MPS.SMTPServer
        End Get
    End Property

    ''' <summary>
    ''' Reads from the open form named "MainForm". If that form is not open, the cast yields Nothing
    ''' and the member access throws.
    ''' </summary>
    Public ReadOnly Property UserID() As Integer Implements IReminders.UserID
        Get
            Return CType(My.Application.OpenForms("MainForm"), MainForm).UserID
        End Get
    End Property

    Public ReadOnly Property UserName() As String Implements IReminders.UserName
        Get
            Return CType(My.Application.OpenForms("MainForm"), MainForm).UserName
        End Get
    End Property

    ''' <summary>
    ''' The row that the next send acts on. The send paths assign it just before each presenter send
    ''' call.
    ''' </summary>
    Public Property SelectedRow As DataRow Implements IReminders.SelectedRow

    ''' <summary>
    ''' ProcessMessages already hides the wait dialog in its Finally, so this caller hides it a
    ''' second time.
    ''' </summary>
    Private Sub btnSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSMS.Click
        MainForm.ShowNewWaitDialog("Processing SMS messages...")

        Dim FieldName = colAppointmentSMSReminder.FieldName
        Dim SentFieldName As String = colAppointmentSMSReminderSent.FieldName
        Dim messageType As ReminderPresenter.ReminderType = ReminderPresenter.ReminderType.SMS

        ProcessMessages(FieldName, SentFieldName, messageType)
        MainForm.HideNewWaitDialog()
    End Sub

    ''' <summary>
    ''' Walks every visible reminder row and sends where the given flag column is True and the
    ''' matching sent column is False. For example, flag True with sent False is sent, while flag
    ''' True with sent True is skipped. Each row has its own Try, so one failure is logged and the
    ''' loop goes on. The collected log is shown in a modal report at the end. If the grid has no
    ''' rows, nothing runs and no report appears.
    ''' </summary>
    Private Sub ProcessMessages(ByVal sFieldName As String, ByVal sSentFieldName As String, ByVal msgType As ReminderPresenter.ReminderType)
        If gvReminders.RowCount > 0 Then
            Dim _sentCount As Integer = 0
            Dim message As String = "Process started..."
            Try
                For i As Integer = 0 To gvReminders.RowCount - 1
                    Try
                        ' Converting the visible index to a row handle makes the loop follow the
                        ' grid's current sort and filter, not the order of the underlying table.
                        Dim RowHandle As Integer = gvReminders.GetVisibleRowHandle(i)
                        Dim FieldStatus As Boolean = CBool(gvReminders.GetRowCellValue(RowHandle, sFieldName))
                        Dim SentFieldStatus As Boolean = CBool(gvReminders.GetRowCellValue(RowHandle, sSentFieldName))
                        If FieldStatus And Not SentFieldStatus Then
                            Me.SelectedRow = CType(Me.gvReminders.GetDataRow(RowHandle), DataRow)
                            If msgType = ReminderPresenter.ReminderType.Email Then
                                presenter.SendAppointmentEmail(My.MyApplication.MPS)
                                message &= String.Format("{0}{1} successful.", vbCrLf, Me.SelectedRow("ClientFirstLastName"))
                            ElseIf msgType = ReminderPresenter.ReminderType.SMS Then
                                presenter.SendAppointmentSMS(My.MyApplication.MPS)
                                message &= String.Format("{0}{1} successful.", vbCrLf, Me.SelectedRow("ClientFirstLastName"))
                            End If

                        End If
                    Catch ex As Exception
                        Dim errormessage As String = ex.Message
                        ' Turns DBNull read errors into a field hint. For example, "Cannot get
                        ' value X because it is DBNull" becomes "Please verify that the field [X]
                        ' is not empty".
                        If ((ex.Message.ToLower.Contains("Cannot get value".ToLower) And ex.Message.ToLower.Contains("because it is DBNull".ToLower))) Then
                            errormessage = ex.Message.Replace("Cannot get value ", "Please verify that the field [").Replace(" because it is DBNull", "] is not empty")
                        End If
                        message &= String.Format("{0}{1} failed. (Remarks: {2})", vbCrLf, Me.SelectedRow("ClientFirstLastName"), errormessage)
                        ' Despite its name, this counts failed rows, not sent ones.
                        _sentCount = _sentCount + 1
                    End Try
                Next
                ' The appointment book is reloaded and the list refetched once, after all rows are
                ' done, and only when the loop finishes without an exception escaping.
                If Not IsNothing(MainForm.ApptBook) Then
                    If MainForm.ApptBook.Visible Then
                        MainForm.ApptBook.ReloadAppointmentsDirect()
                    End If
                End If
                presenter.GetAppointments()
            Finally
                MainForm.HideNewWaitDialog()
                ' "Finished." is appended straight after the last log entry, with no line break.
                message &= "Finished."

                ' The error summary is added only when at least one row failed.
                If _sentCount > 0 Then
                    message &= String.Format("{0}{0}{1} error(s) encountered.{0}{0}", vbCrLf, _sentCount)
                End If

                Dim rptSendResults As New FormMessageSendReport(message)
                rptSendResults.ShowDialog()
            End Try
        End If
    End Sub

    Private Sub btnSendEmails_Click(sender As Object, e As EventArgs) Handles btnSendEmails.Click
        MainForm.ShowNewWaitDialog("Processing emails")

        Dim FieldName = colAppointmentEmailReminder.FieldName
        Dim SentFieldName As String = colAppointmentEmailReminderSent.FieldName
        Dim messageType As ReminderPresenter.ReminderType = ReminderPresenter.ReminderType.Email

        ProcessMessages(FieldName, SentFieldName, messageType)
        MainForm.HideNewWaitDialog()
    End Sub

    Private Sub ShowMessageDetail_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowMessageDetail.CheckedChanged
        gvSMSResults.OptionsView.ShowPreview = chkShowMessageDetail.Checked
    End Sub

    ''' <summary>
    ''' Queries a result code for each visible SMS row and assigns it to the row's Contacts object,
    ''' then saves all rows with a single UpdateContacts call. The wait cursor is restored in
    ''' Finally even if a query throws.
    ''' </summary>
    Private Sub btnCheckAllSMSResults_Click(sender As Object, e As EventArgs) Handles btnCheckAllSMSResults.Click
        Dim _oldCursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor
            If gvSMSResults.RowCount > 0 Then
                Dim RowHandle As Integer
                With gvSMSResults
                    Dim objContact As Contacts
                    For i As Integer = 0 To .RowCount - 1
                        RowHandle = .GetVisibleRowHandle(i)
                        objContact = CType(.GetRow(RowHandle), Contacts)
                        ' Rows whose SMSResult is already 4, or whose message ID is "1", are not
                        ' queried. The grid marks ID "1" as a result that cannot be retrieved.
                        If Not objContact.SMSResult = 4 AndAlso Not objContact.SMSMsgID.Equals("1") Then
                            objContact.SMSResult = CInt(presenter.CheckSMSResultCode(objContact.SMSMsgID))
                        End If
                    Next
                End With
                presenter.UpdateContacts()
            End If
        Finally
            Cursor.Current = _oldCursor
        End Try


    End Sub

    ''' <summary>
    ''' Checks the result code for the focused SMS row only and saves through the presenter.
    ''' </summary>
    Private Sub CheckSMSResult_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnCheckSMSResult.ButtonClick
        Dim _oldCursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Exit Sub inside the Try still runs the Finally, so the cursor is restored.
            If CInt(gvSMSResults.GetFocusedRowCellValue(colSMSResult)) = 4 Then Exit Sub

            With gvSMSResults
                Dim objContact As Contacts

                objContact = CType(.GetRow(.FocusedRowHandle), Contacts)
                objContact.SMSResult = CInt(presenter.CheckSMSResultCode(CStr(.GetFocusedRowCellValue(colSMSMsgID))))

                presenter.UpdateContacts()
            End With
        Finally
            Cursor.Current = _oldCursor

        End Try

    End Sub

    ''' <summary>
    ''' Chooses the button editor for each row of the check column. Rows with message ID "1" get the
    ''' Reply2Email button instead of the normal check button.
    ''' </summary>
    Private Sub gvSMSResults_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvSMSResults.CustomRowCellEdit
        Dim view = DirectCast(sender, GridView)

        If (e.Column.Name = "colCheckSMSResult") Then
            If view.GetRowCellValue(e.RowHandle, colSMSMsgID).Equals("1") Then
                'result cannot be retrieved 
                e.RepositoryItem = Me.btnCheckSMSResult_Reply2Email
            Else
                e.RepositoryItem = Me.btnCheckSMSResult
            End If
        End If

    End Sub

    Private Sub gvSMSResults_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles gvSMSResults.SelectionChanged
        ' Because the SMSMessage setter is empty, this assignment does not change what SMSMessage
        ' returns.
        SMSMessage = CType(gvSMSResults.GetRow(gvSMSResults.FocusedRowHandle), vellaLix.Data.Contacts)
    End Sub

    Public ReadOnly Property SendFromEmailAddress As String Implements MPPresenter.IReminders.SendFromEmailAddress
        Get
            Return My.MyApplication.MPS.UserEmailAddress
        End Get
    End Property

    ''' <summary>
    ''' One handler serves both the SMS and email template buttons.
    ''' </summary>
    Private Sub btnSMSTemplate_Click(sender As Object, e As EventArgs) Handles btnSMSTemplate.Click, btnEmailTemplate.Click
        XtraMessageBox.Show("Reminder Templates can be edited/added/removed in Data Maintenance > Reminder Templates", "Template Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Reminders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The reminders navigator's handler was attached in the constructor, so this assignment
        ' can raise it and load appointments and SMS messages for today.
        dteRemindersNav.DateTime = Today
        ' Attached after the date is set, so the radio group's handler does not run during load.
        AddHandler rgrpDate.EditValueChanged, AddressOf rgrpDate_EditValueChanged
    End Sub

    Sub StartUpCheckCreditWarning() Implements IReminders.StartUpCheckCreditWarning
        presenter.CheckCreditWarning(My.MyApplication.MPS)
    End Sub

    Private Sub rgrpDate_EditValueChanged(sender As Object, e As EventArgs)
        ' Refreshes only the SMS list, using the radio group value as an Integer. The appointment
        ' list is left unchanged.
        presenter.GetSMSMessages(CInt(rgrpDate.EditValue))
    End Sub

    ReadOnly Property CountryCode As String Implements IReminders.CountryCode
        Get
            Return SMSHelper.CountryID
        End Get
    End Property

    Private _smsHelper As ISMSHelper
    ''' <summary>
    ''' Created the first time it is read, then the same instance is reused for the life of the
    ''' form.
    ''' </summary>
    ReadOnly Property SMSHelper As ISMSHelper Implements IReminders.SMSHelper
        Get
            If IsNothing(_smsHelper) Then
                _smsHelper = New UI.SMSHelper
            End If
            Return _smsHelper
        End Get
    End Property

    ReadOnly Property MPS As MPSettings Implements IReminders.MPS
        Get
            Return _MPS
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Both send buttons share this double-click handler.
    ''' </summary>
    Private Sub btnSendSMS_DoubleClick(sender As Object, e As EventArgs) Handles btnSendSMS.DoubleClick, btnSendEmails.DoubleClick
        XtraMessageBox.Show("Single click only please... :)")
    End Sub
End Class
End Namespace
