' Drives the appointment book form's context-menu actions on the selected appointment: marking
' arrival, opening the client, listing the client's appointments, and sending SMS or email. It
' also handles scheduler print preview and page setup, builds status text from reminder custom
' fields, and binds practitioners, users, notes, tasks and messages to the scheduler storages and
' grids. Most menu handlers set Client to Nothing once they finish, so the client picked up for
' one action is not reused by the next. Jumping to an appointment goes through MainForm: the book
' is reloaded or found there, then FindSelectedAppointment runs, with a wait dialog shown around
' the work.
Imports DevExpress.Utils.ToolTip
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Forms
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports System.IO
Imports CustomControlLibrary
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports MPSync
Imports MPSync.MPSync
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Printing

Namespace vellaLix.UI
    Partial Public Class AppointmentBookView
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule


        ''' <summary>
        ''' Copies the menu item's checked state into the selected appointment's "ClientHasArrived"
        ''' custom field, which GetHasArrivedStatus later reads. Nothing happens unless an
        ''' appointment GUID is set and the appointment has custom fields.
        ''' </summary>
        Private Sub ClientHasArrived_Click(sender As Object, e As System.EventArgs) Handles mnuItmClientHasArrived.Click
            If _aptSelected IsNot Nothing Then
                If _appointmentGUID <> Nothing AndAlso _aptSelected.CustomFields IsNot Nothing Then
                    _aptSelected.CustomFields("ClientHasArrived") = mnuItmClientHasArrived.Checked
                    If mnuItmClientHasArrived.Checked Then
                        'Appointment_Book - Enhancement Notes 07 Feb 2018.docx Part 2) 2 Send popup notification when receptionist marks client arrival in appointment book
                        Dim RecipientUserID As Integer = CInt(_aptSelected.ResourceId)
                        Dim SenderUserID As Integer = CInt(_aptSelected.ResourceId)
                        ' {1} is used twice, so a subject "X" gives "X", an empty line, then "Has
                        ' arrived".
                        Dim Message As String = String.Format("{0}{1}{1}Has arrived", _aptSelected.Subject, vbNewLine)
                        MainForm.SendPopup(RecipientUserID, SenderUserID, Message)
                        'end of modification
                        Me.Client = Nothing
                    End If
                End If
            End If
        End Sub

        Private Sub GotoClientDetails_Click(sender As System.Object, e As System.EventArgs) Handles mnuItmGotoClientDetails.Click
            ' The current cursor is saved so the Finally block can restore it even if GotoClient
            ' throws.
            Dim crs As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            Try
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                GotoClient()
            Finally
                System.Windows.Forms.Cursor.Current = crs
            End Try
            ' Runs after the cursor is restored, so the cached client is dropped once navigation
            ' ends, provided GotoClient did not throw.
            Me.Client = Nothing
        End Sub

        Private Sub ShowAllClientAppointments_Click(sender As System.Object, e As System.EventArgs) Handles mnuItmShowAllClientAppointments.Click
            Dim crs As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
            Try
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                SHowAllClientAppointments()
            Finally
                System.Windows.Forms.Cursor.Current = crs
            End Try
            Me.Client = Nothing
        End Sub

        ''' <summary>
        ''' Reads the client GUID from the data object behind the selected scheduler appointment, so
        ''' _aptSelected must be set and its source must be a Data.Appointments with a client. The
        ''' dialog shares presenter.UowAppts. An OK result jumps to the date picked in the dialog,
        ''' and Ignore reloads the whole book.
        ''' </summary>
        Private Sub SHowAllClientAppointments()
            Dim ClientGuid As Guid = CType(_aptSelected.GetSourceObject(SchedulerStorage1), Data.Appointments).Client.ClientGUID
            Dim frmClientAppts As New ClientAppointmentsView(presenter.UowAppts, ClientGuid.ToString, _aptSelected.Subject)
            frmClientAppts.ShowDialog()
            If frmClientAppts.DialogResult = DialogResult.OK Then
                Try
                    MainForm.ShowNewWaitDialog("Loading Appointment...")
                    FindSelectedAppointment(ClientGuid, frmClientAppts.AppointmentDate, False, True)
                Catch ex As Exception
                    Throw ex
                Finally
                    ' Finally hides the wait dialog whether or not FindSelectedAppointment throws.
                    MainForm.HideNewWaitDialog()
                End Try
            End If

            If frmClientAppts.DialogResult = Windows.Forms.DialogResult.Ignore Then 'to reload appointment
                MainForm.ShowNewWaitDialog("Reloading Appointment...")
                ' MainForm is found by name in OpenForms, and GetAppointmentBook is called on that
                ' open instance.
                CType(My.Application.OpenForms("MainForm"), MainForm).GetAppointmentBook()
                MainForm.HideNewWaitDialog()
            End If

        End Sub

        ''' <summary>
        ''' The interface entry point first has MainForm load its appointment book. It then searches
        ''' MainForm.ApptBook, which need not be this instance. A badly formed ClientGuid string
        ''' makes New Guid throw, and the wait dialog is still hidden by Finally.
        ''' </summary>
        Public Sub GotoAppointment(ClientGuid As String, AppointmentDate As Date) Implements IAppointmentBook.GotoAppointment
            Try
                MainForm.ShowNewWaitDialog("Loading Appointment...")
                CType(My.Application.OpenForms("MainForm"), MainForm).GetAppointmentBook()
                MainForm.ApptBook.FindSelectedAppointment(New Guid(ClientGuid), AppointmentDate, False, True)
            Catch ex As Exception
                Throw ex
            Finally
                MainForm.HideNewWaitDialog()
            End Try
        End Sub

        ''' <summary>
        ''' Fetches the client form from MainForm and makes it an MDI child of MainForm. It is shown
        ''' and activated before LoadClientDetails fills it from the current Appointment.
        ''' </summary>
        Private Sub GotoClient()
            MainForm.ShowNewWaitDialog("Loading Client Details...")
            Dim cf As ClientForm = MainForm.GetClientForm
            cf.MdiParent = My.Application.OpenForms("MainForm")
            cf.Show()
            cf.Activate()
            cf.LoadClientDetails(Appointment)
        End Sub

        Private Sub SendClientSMS_Click(sender As System.Object, e As System.EventArgs) Handles mnuItmSendClientSMS.Click
            ' Client must not be Nothing here, because its ClientGUID is read. Using disposes the
            ' dialog after it closes.
            Using dlg As New SMSSingle(Client.ClientGUID, AppointmentGUID, UserID, ClientFirstLastName)
                dlg.ShowDialog()
            End Using
            Me.Client = Nothing
        End Sub

        ''' <summary>
        ''' Looks up the client's email address through uEmail. An empty result, or Nothing (Len
        ''' returns 0 for it), shows a message and exits without clearing Client. Otherwise a
        ''' mailto: URI is passed to Process.Start, which hands it to the system's default mail
        ''' handler.
        ''' </summary>
        Private Sub SendClientEmail_Click(sender As System.Object, e As System.EventArgs) Handles mnuItmSendClientEmail.Click
            Dim p As New uEmail(My.MyApplication.MPS)
            Dim s As String = p.GetEmailAddress(Client)
            If Len(s) = 0 Then
                Dim message As String = "Client has no Email Address recorded"
                XtraMessageBox.Show(message, _
                                  "No Email Address found", _
                                  MessageBoxButtons.OK, _
                                  MessageBoxIcon.Information)
                Exit Sub
            End If
            Process.Start("mailto:" & s)
            Me.Client = Nothing
        End Sub

        Public Property AppointmentGUID() As System.Guid Implements IAppointmentBook.AppointmentGUID
            Get
                Return _appointmentGUID
            End Get
            Set(value As System.Guid)
                _appointmentGUID = value
            End Set
        End Property

        ''' <summary>
        ''' Chooses a print style from the active view. Day, Month, Week and WorkWeek print the date
        ''' range selected in MainForm's DateNavigator, and each of those cases previews and exits.
        ''' Timeline only sets CalendarDetails and drops through to the final preview with that
        ''' style's existing settings.
        ''' </summary>
        Private Sub barbtnitmPrintPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmPrintPreview.ItemClick
            Dim kind As SchedulerPrintStyleKind

            Select Case schAppointments.ActiveViewType
                Case SchedulerViewType.Day
                    kind = SchedulerPrintStyleKind.Daily

                    Dim SchedulerPrintStyle As DailyPrintStyle = DirectCast(schAppointments.PrintStyles(kind), DailyPrintStyle)

                    SchedulerPrintStyle.UseDefaultRange = False
                    SchedulerPrintStyle.StartRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionStart
                    SchedulerPrintStyle.EndRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionEnd
                    schAppointments.ActiveView.GetVisibleIntervals()
                    ' The printed time window starts at the top visible row and covers the visible
                    ' rows. For example, with a top row of 09:00, 20 visible rows and a 15-minute
                    ' scale, the end is 09:00 plus 300 minutes, which is 14:00.
                    SchedulerPrintStyle.PrintTime.Start = schAppointments.DayView.TopRowTime
                    SchedulerPrintStyle.PrintTime.End = schAppointments.DayView.TopRowTime + New TimeSpan((schAppointments.DayView.ViewInfo.VisibleRows.Count * schAppointments.DayView.TimeScale.Ticks))

                    schAppointments.ShowPrintPreview(SchedulerPrintStyle)
                    Exit Sub

                Case SchedulerViewType.Month
                    kind = SchedulerPrintStyleKind.Monthly

                    Dim SchedulerPrintStyle As MonthlyPrintStyle = DirectCast(schAppointments.PrintStyles(kind), MonthlyPrintStyle)

                    SchedulerPrintStyle.UseDefaultRange = False
                    SchedulerPrintStyle.StartRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionStart
                    SchedulerPrintStyle.EndRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionEnd

                    schAppointments.ShowPrintPreview(SchedulerPrintStyle)
                    Exit Sub

                Case SchedulerViewType.Timeline
                    kind = SchedulerPrintStyleKind.CalendarDetails

                Case SchedulerViewType.Week, SchedulerViewType.WorkWeek
                    kind = SchedulerPrintStyleKind.Weekly

                    Dim SchedulerPrintStyle As WeeklyPrintStyle = DirectCast(schAppointments.PrintStyles(kind), WeeklyPrintStyle)

                    SchedulerPrintStyle.UseDefaultRange = False
                    SchedulerPrintStyle.StartRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionStart
                    SchedulerPrintStyle.EndRangeDate = CType(My.Application.OpenForms("MainForm"), MainForm).DateNavigator1.SelectionEnd

                    schAppointments.ShowPrintPreview(SchedulerPrintStyle)
                    Exit Sub

            End Select

            schAppointments.ShowPrintPreview(schAppointments.PrintStyles(kind))

        End Sub
        ''' <summary>
        ''' The active print style is saved first and restored after the dialog. All print styles
        ''' are then written as XML to printoptions.xml in a folder named after the current user ID
        ''' under UserFiles. The resources tab of the scheduler's page setup form is found by its
        ''' control keys and relabelled for practitioners.
        ''' </summary>
        Private Sub barbtnitmPageSetup_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmPageSetup.ItemClick
            Dim kind As SchedulerPrintStyle = schAppointments.ActivePrintStyle

            Using ps As New PageSetupForm(schAppointments)

                Dim tpc As Integer = ps.Controls.IndexOfKey("xtraTabControl")
                Dim tppr As Integer = ps.Controls(tpc).Controls.IndexOfKey("tabPageResources")
                Dim tp As DevExpress.XtraTab.XtraTabPage = CType(ps.Controls(tpc).Controls(tppr), DevExpress.XtraTab.XtraTabPage)
                tp.Text = "Practitioners"
                ' Exceptions inside the loop are swallowed, and Exit Do is reached only once the
                ' group-by combo has been cast and set to "Resources".
                Do
                    Try
                        Dim cb As ImageComboBoxEdit = CType(tp.Controls(0).Controls("cbgroupby"), ImageComboBoxEdit)
                        cb.EditValue = "Resources"
                        Exit Do
                    Catch ex As Exception

                    End Try
                Loop
                Dim ch As CheckEdit = CType(tp.Controls(0).Controls("chkUseActiveViewGroupType"), CheckEdit)
                ch.Checked = True
                ' Runs after grouping is set, so the controls it disables already hold the chosen
                ' values.
                ProcessControls(tp)
                ps.ShowDialog(schAppointments)

            End Using

            schAppointments.ActivePrintStyle = kind
            schAppointments.PrintStyles.ToXml(Path.Combine(My.MyApplication.MPS.UserFiles, CStr(My.MyApplication.CurrentUser.UserID)) & "\printoptions.xml", "Bp Allied")

        End Sub
        ''' <summary>
        ''' Walks the control tree recursively. Labels and check edits whose text contains
        ''' "resource" in any casing get the lowercase and capitalised spellings replaced, so
        ''' "Resources" becomes "Practitioners". Other spellings stay unchanged. Only other control
        ''' types are searched for children. The name check runs at every level, disabling the
        ''' grouping controls so the user cannot change what page setup fixed.
        ''' </summary>
        Private Sub ProcessControls(ctlParent As Control)
            For Each ctl As Control In ctlParent.Controls
                Select Case True
                    Case TypeOf (ctl) Is LabelControl Or TypeOf (ctl) Is CheckEdit
                        If ctl.Text.ToLower.Contains("resource") Then
                            ctl.Text = ctl.Text.Replace("resource", "Practitioner")
                            ctl.Text = ctl.Text.Replace("Resource", "Practitioner")
                        End If
                    Case Else
                        If ctl.Controls.Count > 0 Then
                            ProcessControls(ctl)
                        End If
                End Select
                If ctl.Name = "cbGroupBy" OrElse ctl.Name = "lblgroupby" OrElse ctl.Name = "chkUseActiveViewGroupType" Then
                    ctl.Enabled = False
                End If
            Next
        End Sub

        ''' <summary>
        ''' The client is loaded through the presenter, and the remote flag is recorded before the
        ''' scheduler starts creating the appointment. The scheduler is asked for an appointment
        ''' that is neither all-day nor recurring.
        ''' </summary>
        Public Sub CreateNewAppointment(ClientGUID As System.Guid, CreatedRemotely As Boolean) Implements IAppointmentBook.CreateNewAppointment
            Me.Client = presenter.GetClient(ClientGUID)
            _createdRemotely = CreatedRemotely
            schAppointments.CreateAppointment(False, False)
        End Sub

        Public Sub CreateNewAppointment() Implements IAppointmentBook.CreateNewAppointment
            ' The parameterless overload clears both values, so a client or remote flag from an
            ' earlier call is not carried into this appointment.
            _client = Nothing
            _createdRemotely = False
            schAppointments.CreateAppointment(False, False)
        End Sub

        Public Property Client As Data.Client Implements IAppointmentBook.Client
            Get
                Return _client
            End Get
            Set(value As Data.Client)
                _client = value
            End Set
        End Property

        Public Property ClientFirstLastName As String Implements IAppointmentBook.ClientFirstLastName
            Get
                Return _ClientFirstLastName
            End Get
            Set(value As String)
                _ClientFirstLastName = value
            End Set
        End Property

        Private Sub ToolTipController1_BeforeShow(sender As Object, e As ToolTipControllerShowEventArgs) Handles ToolTipController1.BeforeShow
            ' No tooltip work is done while a popup menu is open. Otherwise Client is cleared and
            ' only vertical appointment view infos get a tooltip built.
            If Not StateSvc.IsPopupMenuOpened Then
                Dim controller As ToolTipController = DirectCast(sender, ToolTipController)
                Me.Client = Nothing
                Try
                    If TypeOf controller.ActiveObject Is VerticalAppointmentViewInfo Then
                        GetAppointmentToolTip(e, controller)
                    End If
                Catch ex As Exception 'end of invalid dragging from Contacts to paractitioner - fails in toolTip
                End Try
            End If
        End Sub

        ''' <summary>
        ''' This and the next three helpers share one pattern: a request flag and a matching sent
        ''' flag in the custom fields. Sent gives the done text, requested but not sent gives the
        ''' required text, and not requested gives an empty string. CBool turns a Nothing field into
        ''' False, so a missing flag counts as not requested.
        ''' </summary>
        Private Function GetSMSStatus(Appt As Appointment) As String
            If CBool(Appt.CustomFields("AppointmentSMSReminder")) Then
                If CBool(Appt.CustomFields("AppointmentSMSReminderSent")) Then
                    Return "SMS: Reminder Sent"
                End If
                Return "SMS: Reminder Required"
            Else
                Return String.Empty
            End If
        End Function

        Private Function GetEMailStatus(Appt As Appointment) As String
            If CBool(Appt.CustomFields("AppointmentEmailReminder")) Then
                If CBool(Appt.CustomFields("AppointmentEmailReminderSent")) Then
                    Return "Email: Reminder Sent"
                End If
                Return "Email: Reminder Required"
            Else
                Return String.Empty
            End If
        End Function

        Private Function GetLetterStatus(Appt As Appointment) As String
            If CBool(Appt.CustomFields("AppointmentConfirmationLetter")) Then
                If CBool(Appt.CustomFields("AppointmentConfirmationLetterSent")) Then
                    ' The letter date is formatted as day/month/two-digit year.
                    Return "Letter: Created " & Format(_aptSelected.CustomFields("AppointmentConfirmationLetterDate"), "dd/MM/yy")
                End If
                Return "Letter: Required"
            Else
                Return String.Empty
            End If
        End Function

        Private Function GetPhoneStatus(Appt As Appointment) As String
            If CBool(Appt.CustomFields("AppointmentPhoneReminder")) Then
                If CBool(Appt.CustomFields("AppointmentPhoneReminderSent")) Then
                    Return "Phone: Call completed"
                End If
                Return "Phone: Call Required"
            Else
                Return String.Empty
            End If
        End Function

        ''' <summary>
        ''' Reads the same custom field that ClientHasArrived_Click writes.
        ''' </summary>
        Private Function GetHasArrivedStatus(Appt As Appointment) As String
            If CBool(Appt.CustomFields("ClientHasArrived")) Then
                Return "Has arrived"
            End If
            Return String.Empty
        End Function

        Public Property Practitioners As XPView Implements IAppointmentBook.Practitioners, IPractitionerSchedule.Practitioners
            Get
                Return _practitioners
            End Get
            Set(value As XPView)
                ' The same view backs the resources of both storages, so appointment and
                ' available-hours schedules list identical practitioners. Layout suspension and
                ' the begin/end update pair make the scheduler rebuild once instead of after each
                ' assignment.
                _practitioners = value
                schAppointments.SuspendLayout()

                SchedulerBeginUpdate()
                SchedulerStorage1.Resources.DataSource = _practitioners
                SchedulerStorage1.Resources.DataMember = String.Empty
                AvailableHoursSchedulerStorage.Resources.DataSource = _practitioners
                AvailableHoursSchedulerStorage.Resources.DataMember = String.Empty
                SchedulerEndUpdate()
                schAppointments.ResumeLayout()

            End Set
        End Property

        Public Property UserList() As XPCollection(Of Data.Users) Implements IAppointmentBook.UserList
            Get
                Return _userList
            End Get
            Set(ByVal value As XPCollection(Of Data.Users))
                ' Binds the users to the repository lookup editor, which stores UserID and shows
                ' UserFirstLastName.
                _userList = value
                repoCCBEUsers.DataSource = _userList
                repoCCBEUsers.ValueMember = "UserID"
                repoCCBEUsers.DisplayMember = "UserFirstLastName"
            End Set
        End Property

        ''' <summary>
        ''' Saves through the presenter first, then syncs the appointment scope group through the
        ''' open MainForm only when RunSync is set.
        ''' </summary>
        Private Sub UpdateAppointments(RunSync As Boolean)
            presenter.UpdateAppointments()
            'Do Syncing
            If RunSync Then
                CType(My.Application.OpenForms("MainForm"), MainForm).SyncGroup(ScopeGroup.ApptSync)
            End If
        End Sub

        ''' <summary>
        ''' Gets the appointments from SelectedDate up to one day later; a midnight date covers that
        ''' whole day. If the current user's role is in the practitioner list, only appointments
        ''' whose resource ID equals the user's ID are kept. Appointments of type ID 2 are then
        ''' removed. Both loops run backwards so a removal does not shift entries still to be
        ''' visited. The result is also kept in apptList.
        ''' </summary>
        Private Function LoadQuickViewCalendarForSelectedDate(SelectedDate As Date) As AppointmentBaseCollection
            apptList = SchedulerStorage1.GetAppointments(SelectedDate, DateAdd(DateInterval.Day, 1, SelectedDate), True)
            ' BeginUpdate and EndUpdate batch the removals into a single change notification.
            apptList.BeginUpdate()
            If My.MyApplication.CurrentUserRole.IncludeInPractitionerList = True Then
                Dim _UserID As Integer = My.MyApplication.CurrentUser.UserID
                For i As Integer = apptList.Count - 1 To 0 Step -1
                    If CInt(apptList(i).ResourceId) <> _UserID Then
                        apptList.Remove(apptList(i))
                    End If
                Next
            End If

            For i As Integer = apptList.Count - 1 To 0 Step -1
                If CInt(apptList(i).CustomFields("AppointmentTypeID")) = 2 Then
                    apptList.Remove(apptList(i))
                End If
            Next

            apptList.EndUpdate()

            Return apptList
        End Function

#Region "Appointment Notes"
        Private Sub gvNotepad_DoubleClick(sender As Object, e As EventArgs) Handles gvNotepad.DoubleClick
            Dim ptClick As Point
            ' The mouse position is converted to grid coordinates for hit-testing, so
            ' double-clicks on headers or empty space do not open the editor.
            ptClick = gvNotepad.GridControl.PointToClient(MousePosition)
            Dim hitInfo As GridHitInfo = gvNotepad.CalcHitInfo(ptClick)
            If hitInfo.InRow Or hitInfo.InRowCell Then
                NoteEdit()
            End If
        End Sub

        Private Sub NoteEdit()
            Dim NoteGUID As Guid
            ' With no focused row the value is Nothing, and Guid.Empty is passed to the note
            ' dialog instead.
            Dim v = gvNotepad.GetFocusedRowCellValue(colNoteGUID)
            If v Is Nothing Then
                NoteGUID = Guid.Empty
            Else
                NoteGUID = CType(v, Guid)
            End If
            Dim f As New NewNoteView(NoteGUID, False)
            Try
                ' The flag stays set while the dialog is open. Notes are saved and reloaded only
                ' when the dialog returns OK.
                SuspendNotesUpdate = True
                If f.ShowDialog = DialogResult.OK Then
                    presenter.UpdateNotes()
                    LoadNotes()
                End If
            Finally
                If f IsNot Nothing Then f.Dispose()
            End Try
            SuspendNotesUpdate = False
        End Sub

        Private Sub Notes_CreateNew(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles gvNotepad.InitNewRow
            ' New grid rows are stamped with the current user and the creation time before the
            ' user edits them.
            Me.gvNotepad.SetFocusedRowCellValue(colUserID, My.MyApplication.CurrentUser.UserID)
            Me.gvNotepad.SetFocusedRowCellValue(colNoteCreated, DateTime.Now)
        End Sub

        ''' <summary>
        ''' The setter rebinds the binding source with binding suspended. The getter returns the
        ''' presenter's list, not necessarily the value last set.
        ''' </summary>
        Public Property NotesList As XPCollection(Of Data.Notes) Implements IAppointmentBook.NotesList
            Set(ByVal value As XPCollection(Of Data.Notes))
                NotesBindingSource.SuspendBinding()
                Me.NotesBindingSource.DataSource = value
                NotesBindingSource.ResumeBinding()
            End Set
            Get
                Return presenter.NotesList
            End Get
        End Property

        Public Property TaskList() As XPCollection(Of vellaLix.Data.Task) Implements IAppointmentBook.TaskList
            Get
                Return presenter.TaskList
            End Get
            Set(value As XPCollection(Of vellaLix.Data.Task))
                repoDate.NullText = "Due Date not set"
                grdClientTasks.DataSource = value
                With gvClientTasks
                    ' The same task collection feeds two grids. This one shows tasks that have a
                    ' client, and the one below shows tasks without one. UserIDs is a
                    ' comma-separated string, and the four tests match the ID alone, in the
                    ' middle, at the start or at the end. With UserID 7, "7", "3, 7, 9", "7, 3"
                    ' and "3, 7" match, while "17, 3" and "3, 17" do not. The filter editor and
                    ' filter panel are hidden, so users cannot change the filter.
                    .ActiveFilterString = String.Format("[Client] Is Not Null And ([UserIDs] = '{0}' Or Contains([UserIDs], ' {0},') Or StartsWith([UserIDs], '{0},') Or EndsWith([UserIDs], ', {0}'))", UserID)
                    .ActiveFilterEnabled = True
                    .OptionsFilter.AllowFilterEditor = False
                    .OptionsView.ShowAutoFilterRow = False
                    .OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
                End With

                grdMyTasks.DataSource = value
                With gvMyTasks
                    .ActiveFilterString = String.Format("[Client] Is Null And ([UserIDs] = '{0}' Or Contains([UserIDs], ' {0},') Or StartsWith([UserIDs], '{0},') Or EndsWith([UserIDs], ', {0}'))", UserID)
                    .ActiveFilterEnabled = True
                    .OptionsFilter.AllowFilterEditor = False
                    .OptionsView.ShowAutoFilterRow = False
                    .OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
                End With
            End Set
        End Property

        Public Property IncomingSMSList() As XPCollection(Of Data.Task) Implements _
            IAppointmentsReminders.IncomingSMSList
            Get
                Return presenter.IncomingSMSList
            End Get
            Set(ByVal value As XPCollection(Of Data.Task))
                ' Each message list setter rebinds its grid and then recalculates the message
                ' counts.
                grdIncomingSMS.DataSource = value
                grdIncomingSMS.DataMember = String.Empty
                SetMessageCount()
            End Set
        End Property

        Public Property IncomingSecureMessageList() As List(Of vellaLix.MPPresenter.SecureMessageDetails) Implements _
    IAppointmentsReminders.IncomingSecureMessageList
            Get
                Return presenter.IncomingSecureMessageList
            End Get
            Set(ByVal value As List(Of vellaLix.MPPresenter.SecureMessageDetails))
                grdSecureMessages.DataSource = value
                grdSecureMessages.DataMember = String.Empty
                ' Recalculated here as well, so the counts reflect both SMS and secure message
                ' lists after either one changes.
                SetMessageCount()
            End Set
        End Property

#End Region
    End Class

End Namespace
