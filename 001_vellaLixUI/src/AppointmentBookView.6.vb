' Sets up the appointment book form when it loads and reacts to appointments the scheduler storage
' inserts. On load it maps custom fields, restores per-user print styles and saved dock, scheduler
' and task-grid layouts, and applies the preferences held in My.MyApplication.MPS. Only at the end
' does it attach the storage's FilterResource and FetchAppointments handlers. ProcessReminders
' compares a scheduler appointment with its stored Appointments record and clears reminder flags
' when the appointment is cancelled or moved. The insert handler resolves the stored record, saves
' it in stages, then adds a consultation, refreshes data, updates the referral, passes the
' appointment to MPGCal.Main and queues an email notification.
Imports System.IO
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule

    ''' <summary>
    ''' Alert control used by the notification worker to pop up email-send alerts. It is created in
    ''' the Load handler, so it is Nothing until the form has loaded.
    ''' </summary>
    Private WithEvents SendEmailAlertControl As DevExpress.XtraBars.Alerter.AlertControl

#Region "Private Properties"

#End Region

#Region "Form Load"

    ''' <summary>
    ''' The whole body sits in one Try, so a failure at any step skips every later step, including
    ''' attaching the storage handlers at the end, and shows the message with its stack trace.
    ''' </summary>
    Private Sub AppointmentBook_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Try


            ' Custom field mappings are added before the storage's EndUpdate, so they are in place
            ' when the storage resumes processing.
            AddCustomFieldsMapping()

            SchedulerStorage1.EndUpdate()


            Dim userpath As String
            ' Print options are kept per user in a folder named after the user ID under the
            ' UserFiles folder, created on first use.
            userpath = Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID)


            ' If loading the saved print styles fails, the file is deleted, so the next load
            ' starts from default styles instead of failing again.
            Try
                'sets the scheduler print options to user level
                If Not Directory.Exists(userpath) Then
                    Directory.CreateDirectory(userpath)
                End If

                Dim printoptions As String = userpath & "\printoptions.xml"
                If File.Exists(printoptions) Then
                    schAppointments.PrintStyles.FromXml(printoptions, "Bp Allied")
                End If
            Catch ex As Exception
                If File.Exists(userpath & "\printoptions.xml") Then
                    File.Delete(userpath & "\printoptions.xml")
                End If

            End Try


            schAppointments.OptionsView.ToolTipVisibility = ToolTipVisibility.Always


            If My.MyApplication.MPS.RemoteDocumentPath = String.Empty Then
                SetNetworkSaveLocation()
            End If


            ' When this computer does not sync, the sync button is relabelled Refresh, drops its
            ' custom font and colour, and gets a tooltip describing a refresh against the database
            ' server.
            If My.MyApplication.MPS.ComputerSyncs = False Then
                barbtnitmSyncAppts.Caption = "Refresh"

                grpRefresh.Text = "Refresh"

                barbtnitmSyncAppts.Appearance.Options.UseFont = False
                barbtnitmSyncAppts.Appearance.Options.UseForeColor = False


                Dim superToolTip1 As New DevExpress.Utils.SuperToolTip()
                Dim toolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem()
                Dim toolTipItem1 As New DevExpress.Utils.ToolTipItem()

                toolTipTitleItem1.Appearance.Image = My.Resources.calendar_reload_16
                toolTipTitleItem1.Appearance.Options.UseImage = True
                toolTipTitleItem1.Image = My.Resources.calendar_reload_16

                toolTipTitleItem1.Text = "Refresh Appointments"
                toolTipItem1.LeftIndent = 6
                toolTipItem1.Text = "Refresh your Appointment book entries against the Database Server."
                superToolTip1.Items.Add(toolTipTitleItem1)
                superToolTip1.Items.Add(toolTipItem1)
                barbtnitmSyncAppts.SuperTip = superToolTip1


            End If


            ' With no in-place editor for any appointment type, appointment text cannot be typed
            ' directly into scheduler cells.
            schAppointments.OptionsCustomization.AllowInplaceEditor = UsedAppointmentType.None

            schAppointments.EndUpdate()

            ' The stored default is cast straight to SchedulerViewType, so it must hold a valid
            ' value of that enum.
            schAppointments.ActiveViewType = CType(My.MyApplication.MPS.CalendarTimespanDefault, SchedulerViewType)

            SetRulerTimeInterval()

            ' Outlook counts as installed when its App Paths registry key exists. Exit Try jumps
            ' to the Finally block, which shows the export button only in that case. If OpenSubKey
            ' throws, Finally still hides the button and the exception then reaches the outer
            ' handler.
            Dim hasinstalled As Boolean = False
            Try
                Dim regkey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE")
                If Not (regkey Is Nothing) Then
                    hasinstalled = True
                    Exit Try
                End If
            Finally
                My.Computer.Registry.LocalMachine.Close()
                If hasinstalled Then
                    If hasinstalled = True Then
                        barbtnitmOutlookExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    End If

                Else
                    barbtnitmOutlookExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If

            End Try


            chkShowAvailableOnly.Checked = My.MyApplication.MPS.ShowAvailablePractitionersOnly

            ' Each default layout is saved to a stream before the user's saved layout is restored
            ' from the registry. Reversing the order would capture the user's layout instead of
            ' the defaults. ForceInitialize makes the dock panels exist before the dock layout is
            ' saved.
            _defaultLayout = New MemoryStream()
            DockManager1.ForceInitialize()
            DockManager1.SaveLayoutToStream(_defaultLayout)

            DockManager1.RestoreLayoutFromRegistry(regKeyAppointmentBookLayout)

            _defaultSchedulerLayout = New MemoryStream()
            schAppointments.SaveLayoutToStream(_defaultSchedulerLayout)
            schAppointments.RestoreLayoutFromRegistry(regKeySchedulerLayout)

            _defaultClientTasksLayout = New MemoryStream()
            gvClientTasks.SaveLayoutToStream(_defaultClientTasksLayout)
            gvClientTasks.RestoreLayoutFromRegistry(regKeyClientTasksLayout)

            _defaultMyTasksLayout = New MemoryStream()
            gvMyTasks.SaveLayoutToStream(_defaultMyTasksLayout)
            gvMyTasks.RestoreLayoutFromRegistry(regKeyMyTasksLayout)

            _defaultLayout = Nothing
            _defaultClientTasksLayout = Nothing
            _defaultMyTasksLayout = Nothing
            _defaultSchedulerLayout = Nothing

            Try
                ' After the saved layout is restored, these two panels are always forced to
                ' auto-hide, whatever the saved layout held. The catch rethrows, so any error goes
                ' to the outer handler.
                DockManager1.Panels(dockPanelPractitioners.Name).Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
                DockManager1.Panels(dockPanelIncomingMessages.Name).Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide

            Catch ex As Exception
                Throw
            End Try


            ' The online booking status editor stores the Key and shows the Value. It offers only
            ' 2 for Booking and 5 for Cancellation.
            With lueOnlineBookingStatusID
                Dim sObject As New List(Of KeyValuePair(Of Integer, String))

                sObject.Add(New KeyValuePair(Of Integer, String)(2, "Booking"))
                sObject.Add(New KeyValuePair(Of Integer, String)(5, "Cancellation"))

                .DataSource = sObject
                .ValueMember = "Key"
                .DisplayMember = "Value"
            End With

            If My.MyApplication.MPS.ShowCalendarNavigationTabs = True Then
                schAppointments.OptionsView.NavigationButtons.Visibility = NavigationButtonVisibility.Always
            Else
                schAppointments.OptionsView.NavigationButtons.Visibility = NavigationButtonVisibility.Never
            End If

            LoadQuickView()

            schAppointments.DayView.ShowWorkTimeOnly = My.MyApplication.MPS.DisplayWorkHoursOnly
            schAppointments.WorkWeekView.ShowWorkTimeOnly = My.MyApplication.MPS.DisplayWorkHoursOnly

            SwitchShowWorkTimeOnlyItem1.Checked = My.MyApplication.MPS.DisplayWorkHoursOnly


            chkShowAvailableOnly.Checked = My.MyApplication.MPS.ShowAvailablePractitionersOnly


            schAppointments.DayView.ShowAllAppointmentsAtTimeCells = My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells
            schAppointments.WorkWeekView.ShowAllAppointmentsAtTimeCells = My.MyApplication.MPS.ShowAllDayAppointmentsInTimeCells
            CalendarsUpdated()

            ' The item-check handler is attached after CalendarsUpdated, so it handles only checks
            ' made from this point on.
            AddHandler ResourcesCheckedListBoxControl1.ItemCheck, AddressOf CalendarListCheckedListBoxControl_ItemCheck


            'Add Saturday to WorkWeek if required
            If My.MyApplication.MPS.WorkWeekIncSaturday = True Then
                ' Weekend days are added to the scheduler's work days, which widens the work week
                ' view when the settings ask for them.
                schAppointments.WorkDays.Add(WeekDays.Saturday)
            End If
            If My.MyApplication.MPS.WorkWeekIncSunday = True Then
                schAppointments.WorkDays.Add(WeekDays.Sunday)
            End If

            ' Up to seven alert forms can show at once. They fade in and close by themselves after
            ' 5000 ms unless pinned.
            SendEmailAlertControl = New DevExpress.XtraBars.Alerter.AlertControl
            SendEmailAlertControl.FormMaxCount = 7
            SendEmailAlertControl.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.FadeIn
            SendEmailAlertControl.Images = ImageCollection1
            SendEmailAlertControl.ShowPinButton = True
            SendEmailAlertControl.AutoHeight = True
            SendEmailAlertControl.AutoFormDelay = 5000

            If My.MyApplication.MPS.ShowOutlookHolidaysInAppointmentBook Then
                LoadHolidays()
            End If

            LoadArgusFolderWatcher()

            schAppointments.OptionsView.EnableAnimation = False

            ' ResourcesPerPage is set to 0, which shows every resource, while
            ' PractitionerNavButtonLoad runs. It is then set to the count that method returns.
            schAppointments.ActiveView.ResourcesPerPage = 0
            Dim pAW As Integer = PractitionerNavButtonLoad()

            schAppointments.ActiveView.ResourcesPerPage = pAW

            schAppointments.GoToToday()

            ' These handlers are added last, so they fire only after setup has finished without
            ' error.
            AddHandler SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource
            AddHandler SchedulerStorage1.FetchAppointments, AddressOf SchedulerStorage1_FetchAppointments
        Catch ex As Exception
            My.Application.ReportException(ex, False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error on Appt Book Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Reminders"

    ''' <summary>
    ''' The credit check runs only when the appointment book credit warning setting is on, and it
    ''' receives the whole settings object.
    ''' </summary>
    Public Sub StartUpCheckCreditWarning()

        If MPS.MessageMediaAppointmentBookCreditWarning Then
            presenterReminders.CheckCreditWarning(MPS)
        End If
    End Sub

    ''' <summary>
    ''' Works only on appointments whose AppointmentTypeID custom field equals the boxed Integer 1
    ''' and that have a stored record. Two independent passes collect message lines: a cancellation
    ''' pass switches reminders off, and a change pass clears their sent flags so they go out again.
    ''' Both can apply to one appointment.
    ''' </summary>
    Private Sub ProcessReminders(apt As Appointment)

        'If appointment cancelled - set all reminders as cancelled


        Dim sbReminders As New StringBuilder

        If apt IsNot Nothing AndAlso apt.CustomFields IsNot Nothing AndAlso apt.CustomFields("AppointmentTypeID").Equals(1) Then

            Dim a As Appointments = GetAppointment(apt)

            If a IsNot Nothing Then


                'Now setting the reminders

                'If appointment cancelled ==============================================================================================
                If CType(apt.CustomFields("AppointmentCancelled"), Boolean) Then
                    'turn off every reminder
                    If Not IsNothing(a.AppointmentReminder) AndAlso a.AppointmentReminder.Count > 0 Then

                        ' Only the first reminder record is consulted. Any further records keep
                        ' their flags.
                        Dim ar = a.AppointmentReminder(0)
                        If Not IsNothing(ar) Then

                            If ar.AppointmentSMSReminder Then
                                ar.AppointmentSMSReminder = False
                                sbReminders.AppendLine("SMS Reminder Cancelled")
                            End If

                            If ar.AppointmentEmailReminder Then
                                ar.AppointmentEmailReminder = False
                                sbReminders.AppendLine("Email Reminder Cancelled")
                            End If

                            If ar.AppointmentPhoneReminder Then
                                ar.AppointmentPhoneReminder = False
                                sbReminders.AppendLine("Phone Reminder Cancelled")
                            End If

                        End If

                        ' The letter flag lives on the scheduler appointment's custom field, not
                        ' the reminder record. It is cleared only when at least one reminder
                        ' record exists.
                        If CType(apt.CustomFields("AppointmentConfirmationLetter"), Boolean) Then
                            apt.CustomFields("AppointmentConfirmationLetter") = False
                            sbReminders.AppendLine("Letter Reminder Cancelled")
                        End If

                    End If
                End If

                'if appointment changed ==============================================================================================
                'for now we will just change all the reminders to have occured again.

                'If apt start time > today then 
                If apt.Start > DateTime.Now Then
                    'Any SMS/Email reminder with an appointment start time different from original start/end turn back toactive
                    If apt.Start <> a.AppointmentStartTime OrElse apt.End <> a.AppointmentEndTime Then

                        ' Reached only for a future appointment whose start or end differs from
                        ' the stored times. For example, moving tomorrow's 10:00 booking to 11:00
                        ' clears each sent flag, so the reminder counts as unsent.
                        If Not IsNothing(a.AppointmentReminder) AndAlso a.AppointmentReminder.Count > 0 Then

                            Dim ar = a.AppointmentReminder(0)

                            If Not IsNothing(ar) Then

                                If ar.AppointmentSMSReminderSent Then
                                    ar.AppointmentSMSReminderSent = False
                                    sbReminders.AppendLine("SMS Reminder")
                                End If

                                If ar.AppointmentEmailReminderSent Then
                                    ar.AppointmentEmailReminderSent = False
                                    sbReminders.AppendLine("Email Reminder")
                                End If

                                If ar.AppointmentPhoneReminderSent Then
                                    ar.AppointmentPhoneReminderSent = False
                                    sbReminders.AppendLine("Phone Reminder")
                                End If


                            End If

                            ' The confirmation letter's sent flag is kept on the scheduler
                            ' appointment's custom field and is cleared here alongside the
                            ' reminder record flags.
                            If CType(apt.CustomFields("AppointmentConfirmationLetterSent"), Boolean) Then
                                apt.CustomFields("AppointmentConfirmationLetterSent") = False
                                sbReminders.AppendLine("Confirmation Letter Reminder")
                            End If

                        End If
                    End If
                End If

                If sbReminders.Length > 0 Then

                    ' Trim drops the trailing newline left by AppendLine. If any line contains
                    ' "Cancelled", the cancellation dialog is chosen. For example, "SMS Reminder
                    ' Cancelled" followed by "Email Reminder" shows the cancellation dialog
                    ' listing both lines.
                    Dim sbRem As String = Trim(sbReminders.ToString)


                    If sbRem.Contains("Cancelled") Then

                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Appointment cancelled.{0}{0}{1}", vbCrLf, sbRem), "Appointment cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else

                        'No need to keep appt type restriction once tested
                        If CInt(apt.CustomFields("AppointmentTypeID")) = 1 Then
                            ' The type test repeats the outer condition using CInt, so this
                            ' message appears whenever the change pass added lines.
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Appointment times have changed - Reminder/s need to be re-sent.{0}{0}{1}", vbCrLf, sbRem), "Appointment changed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If


                    End If
                End If

            End If

        End If

    End Sub

#End Region

#Region "Appointment Save"

    ''' <summary>
    ''' Only the first inserted object is handled. Each stage has its own Try. Failures in stages
    ''' (0) to (6) show a numbered message and exit, which skips every later stage. Failures in the
    ''' MPGCal and worker-run stages are only reported.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsInserted(ByVal sender As Object, e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsInserted
        Dim apt As Appointment = Nothing

        Try

            apt = e.Objects(0)

            ' Sets the form's Appointment and Client from the stored record. A missing record
            ' makes the Client access throw, which is shown as error (0).
            Appointment = GetAppointment(apt)

            Client = Appointment.Client


        Catch ex As Exception
            XtraMessageBox.Show("Error saving Appointment (0)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try

        ' The save work runs only when no GUID is held yet or the appointment recurs. Otherwise
        ' only Appointment and Client are refreshed.
        If AppointmentGUID = Nothing OrElse apt.IsRecurring Then
            Try

                UpdateAppointments(False)
            Catch ex As Exception
                XtraMessageBox.Show("Error saving Appointment (1)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            Try
                ' The GUID is read from the stored record after the first update, and the record's
                ' last-updated time is stamped.
                AppointmentGUID = Appointment.AppointmentGUID
                Appointment.AppointmentLastUpdated = Now()
            Catch ex As Exception
                XtraMessageBox.Show("Error saving Appointment (2)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try
            Try

                ' A consultation is added only for type 1 appointments with a GUID that is set and
                ' not empty.
                If Appointment.AppointmentTypeID = 1 Then
                    If AppointmentGUID <> Nothing AndAlso Not IsDBNull(AppointmentGUID) AndAlso AppointmentGUID <> Guid.Empty Then
                        presenter.AddConsultation(AppointmentGUID)
                    End If
                End If


            Catch ex As Exception
                XtraMessageBox.Show("Error saving Appointment (3)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            Try

                ' After the second update, the last-updated marker is set and incoming SMS and
                ' secure messages are polled.
                UpdateAppointments(True)
                SetAppointmentsLastUpdated()

                'Check for any incoming online bookings
                presenter.GetIncomingSMS()
                presenter.GetIncomingSecureMessages()
            Catch ex As Exception
                XtraMessageBox.Show("Error saving Appointment (4)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try
            Try

                ' The referral is updated only when the appointment has a referral with a
                ' non-empty ReferralGUID. An ObjectDisposedException gets its own message, and
                ' processing continues instead of exiting.
                If Not IsNothing(AppointmentGUID) Then
                    If Not IsNothing(Appointment.AppointmentReferralGUID) Then
                        If Appointment.AppointmentReferralGUID.ReferralGUID <> Guid.Empty Then

                            AppointmentBookPresenter.UpdateReferral(Appointment.AppointmentReferralGUID.ReferralGUID, Appointment.Client)
                        End If
                    End If
                End If

            Catch ex2 As ObjectDisposedException
                XtraMessageBox.Show("Error updating Referral Info - Object Disposed")
            Catch ex As Exception

                XtraMessageBox.Show("Error saving Appointment (5)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            Try
                ' Only Normal appointments, not recurrence occurrences, are passed to MPGCal.Main
                ' for the practitioner. A failure is reported without a message box, and
                ' processing continues.
                If apt.Type = DevExpress.XtraScheduler.AppointmentType.Normal Then
                    Call New MPGCal.Main(Appointment.PractitionerID, MainForm, My.MyApplication.logGCal).AddOrUpdateAppointment(AppointmentGUID)
                End If

            Catch ex As Exception
                My.Application.ReportException(ex, False)
            End Try


            Try
                ' A fresh session looks up the user by the appointment's ResourceId and the
                ' location by its LabelKey. If either is not found, the property access throws and
                ' shows error (6).
                Dim ss As New Session(XpoDefault.DataLayer)

                Dim user = ss.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", apt.ResourceId))
                Dim loc = ss.FindObject(Of Locations)(CriteriaOperator.Parse("[LocationID] = ?", apt.LabelKey))


                ' A notification worker is built only when that user has chosen email on
                ' appointment changes.
                If user.SendEmailOnAppointmentChanges Then
                    _notificationBackgroundWorker = New NotificationBackgroundWorker(FindForm, presenter, Me.SendEmailAlertControl, AppointmentBookPresenter.AppointmentChangeType.EmailOnly, user, apt.Start, apt.End, apt.Subject, loc.Location, UserName, Nothing)
                End If


            Catch ex As Exception
                XtraMessageBox.Show("Error saving Appointment (6)" & vbCrLf & ex.Message, "Appointment save error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            Try
                ' The worker is cleared after Run, so a later insert cannot run the same worker
                ' again.
                If _notificationBackgroundWorker IsNot Nothing Then
                    _notificationBackgroundWorker.Run()
                    _notificationBackgroundWorker = Nothing
                End If

            Catch ex As Exception

                My.Application.ReportException(ex, False)
            End Try

            ' The quick view is reloaded only when the new appointment belongs to the logged-in
            ' user.
            If Appointment.PractitionerID = My.MyApplication.CurrentUser.UserID Then LoadQuickView()


        End If


    End Sub

#End Region

End Class
End Namespace
