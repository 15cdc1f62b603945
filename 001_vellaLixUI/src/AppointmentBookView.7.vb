' Handles the appointment book's scheduler storage and view events, mainly appointment change and
' delete. The "-ing" handlers (AppointmentChanging, AppointmentDeleting) run before a change is
' saved: they validate, can cancel through e.Cancel, and store state in form fields such as
' _notificationBackgroundWorker, _deletingAppointmentPractitionerId and
' _deletingAppointmentReferralGuid. The "-ed" handlers (AppointmentsChanged, AppointmentsDeleted)
' run after the save and use that stored state to send notifications, sync the calendar through
' MPGCal.Main, adjust referrals and reload the book, so each pair depends on the "-ing" handler
' having run first. The remaining members batch scheduler redraws with paired
' BeginUpdate/EndUpdate calls around view switches and data rebinding, set the time ruler scale,
' and decide whether new appointments may be created.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Schedular Storage1"

#End Region

#Region "Schedular Control"

    ''' <summary>
    ''' Runs before an edited appointment is saved. Each stage has its own Try: load the record,
    ''' check for a past date, check working hours, process reminders, prepare the notification. A
    ''' failing stage shows its stage number (0 to 4), reports the exception and returns without
    ''' setting e.Cancel, so the change still goes ahead and the later stages are skipped.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentChanging(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentChanging

        Dim xApptChanged As Appointment = Nothing
        Try
            ' Loads the data record behind the scheduler appointment, and its client, into form
            ' state that the later stages and AppointmentsChanged read.
            xApptChanged = DirectCast(e.Object, Appointment)
            Me.Appointment = GetAppointment(xApptChanged)
            Me.Client = Me.Appointment.Client
        Catch ex As Exception
            XtraMessageBox.Show("Error in changing Appointment (0)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try
        Try
            ' Blocks the edit only when post-dated appointments are disallowed, the appointment
            ' starts before now, it is not recurring, and the stored record is not already
            ' cancelled. For example, an appointment at 9:00 edited at 10:00 the same day is
            ' refused when the setting is off.
            If My.MyApplication.MPS.AllowPostDatedAppointments = False AndAlso (xApptChanged.Start < Date.Now And xApptChanged.IsRecurring = False) AndAlso Me.Appointment.AppointmentCancelled = False Then
                'Stop editing past appointments
                XtraMessageBox.Show("Cannot alter Or delete past appointments.", "Appointment occurred in the past", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Error in changing Appointment (1)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try

        Dim SelectedDate As DateTime
        Try
            ' The working-hours check is skipped while a scheduler popup menu is open.
            If Not Me.StateSvc.IsPopupMenuOpened Then
                SelectedDate = xApptChanged.Start.Date
                Dim ApptNum = 0
                ' The search window runs from midnight of the start date to midnight of the next
                ' day. A 10:30 start searches that whole day.
                Dim DayEnd = DateAdd(DateInterval.Day, 1, SelectedDate)
                ' Looks for a working-hours block in the availability storage that belongs to the
                ' record's practitioner and contains the new start and end, as judged by
                ' AppointmentTimeValidator. The loop stops at the first match.
                For Each RecurringApp In AvailableHoursSchedulerStorage.GetAppointments(SelectedDate, DayEnd)
                    If (CInt(RecurringApp.ResourceId).Equals(Me.Appointment.PractitionerID)) _
                        AndAlso AppointmentTimeValidator.IsAppointmentTimeValid(xApptChanged.Start, xApptChanged.End, RecurringApp.Start, RecurringApp.End) Then
                        'This selected appointment fits inside my recurring hours
                        ApptNum += 1
                        Exit For
                    End If
                Next
                ' A count of zero means no working-hours block contains the appointment. The user
                ' must confirm the times, and any answer except Yes cancels the change.
                If ApptNum = 0 Then
                    If Not TimeChecked Then
                        TimeChecked = False
                        If (XtraMessageBox.Show(
                            String.Format("The Appointment time falls outside the specified Working Hours.{0}{0}Do you wish to continue with these Times?{0}Start :  {1}{0}End : {2}",
                                          vbNewLine, xApptChanged.Start.ToShortTimeString, xApptChanged.End.ToShortTimeString),
                            "Validate Start/End Times", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes) Then

                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Error in changing Appointment (2)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try

        Try
            ' Reminders are processed against the pre-save scheduler appointment. A failure here
            ' skips the notification stage.
            ProcessReminders(xApptChanged)
        Catch ex As Exception
            XtraMessageBox.Show("Error in changing Appointment (3)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try

        Try

            ' A separate Session on the default data layer is used to read the practitioner and
            ' location records.
            Dim ChangedSession As New Session(XpoDefault.DataLayer)
            Dim ChangedPractitioner = ChangedSession.FindObject(Of Data.Users)(CriteriaOperator.Parse("[UserID] = ?", CInt(xApptChanged.ResourceId)))
            Dim ChangedPractitionerOriginal As Data.Users = Nothing
            ' If the scheduler resource no longer matches the record's practitioner, the original
            ' practitioner is loaded as well, so that both can be considered for notification.
            If Me.Appointment.PractitionerID <> CInt(xApptChanged.ResourceId) Then
                ChangedPractitionerOriginal = ChangedSession.FindObject(Of Data.Users)(CriteriaOperator.Parse("[UserID] = ?", Me.Appointment.PractitionerID))
            End If
            ' A notification is queued when either the new or the original practitioner wants
            ' emails on changes. It is only built here; AppointmentsChanged runs it after the
            ' save. A missing user or location record raises an error here, which is reported as
            ' stage (4).
            If ChangedPractitioner.SendEmailOnAppointmentChanges OrElse (ChangedPractitionerOriginal IsNot Nothing AndAlso ChangedPractitionerOriginal.SendEmailOnAppointmentChanges) Then
                Dim Location = ChangedSession.FindObject(Of Data.Locations)(CriteriaOperator.Parse("[LocationID] = ?", xApptChanged.LabelKey))
                ' The AppointmentCancelled custom field picks the change type: True sends
                ' AppointmentCancelled, otherwise AppointmentChanged.
                Dim ApptCancelled As Boolean = CBool(xApptChanged.CustomFields("AppointmentCancelled"))
                _notificationBackgroundWorker = New NotificationBackgroundWorker(FindForm, presenter, SendEmailAlertControl, If(ApptCancelled, MPPresenter.AppointmentBookPresenter.AppointmentChangeType.AppointmentCancelled, MPPresenter.AppointmentBookPresenter.AppointmentChangeType.AppointmentChanged), ChangedPractitioner, xApptChanged.Start, xApptChanged.End, xApptChanged.Subject, Location.Location, UserName, ChangedPractitionerOriginal)
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Error in changing Appointment (4)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs before an appointment is deleted. The confirmation, invoice, consultation and quote
    ''' checks, the referral capture and the notification apply only to non-recurring appointments.
    ''' A recurring one passes straight through after its practitioner ID is captured.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As Object, ByVal e As PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting

        Dim ApptGetting As Appointment = Nothing
        Try
            ApptGetting = CType(e.Object, Appointment)
            Me.Appointment = Me.GetAppointment(ApptGetting)
            Me.Client = Me.Appointment.Client
        Catch ex As Exception
            XtraMessageBox.Show("Error in deleting Appointment (0)" & vbNewLine & ex.Message, "Appointment delete error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
            Exit Sub
        End Try

        ' Captured now because AppointmentsDeleted runs after the record is gone and needs this ID
        ' for its calendar check and deletion.
        _deletingAppointmentPractitionerId = Me.Appointment.PractitionerID

        If Not ApptGetting.IsRecurring Then
            ' Keeps the GUID for the calendar deletion performed in AppointmentsDeleted.
            Me.AppointmentGUID = Me.Appointment.AppointmentGUID
            ' The default button is Cancel (Button2), so pressing Enter does not delete.
            If XtraMessageBox.Show(String.Format("Delete Appointment?{0}{0}This action cannot be reversed", vbNewLine), "Confirm Deletion", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                'aborted the deleting of the appointment
                e.Cancel = True
                Exit Sub
            End If

            'Check if this appointment has been invoiced
            If IsAppointmentInvoiced(Me.Appointment) Then
                ' An invoiced appointment cannot be deleted at all. This check comes after the
                ' user has already confirmed the delete.
                XtraMessageBox.Show("Invoice has been created for this Appointment - It cannot be deleted.", "Invoice exists", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
                Exit Sub
            End If

            'Test for consultations
            If Not MPPresenter.AppointmentBookPresenter.ConsultationRecordEmpty(Me.Appointment.AppointmentGUID) Then
                'A consultation record has been created link to this appointment - offer to delete it
                If XtraMessageBox.Show("WARNING - Consultation Notes have been added for this Appointment." & vbNewLine &
                                       "Deleting this Appointment will delete the linked Consultation Notes" & vbNewLine &
                                       "Do you wish to proceed?" & vbNewLine &
                                       "Click Yes to continue and remove the Notes, No to Cancel",
                                       "Consultation Notes exist",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then
                    ' User does want to retain consultation notes for this, stop now
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' find quoteno
            If IsAppointmentLinkedToQuote(Me.Appointment) Then
                If XtraMessageBox.Show("WARNING - Quote has linked with this appointment. Deleting this booking will un-link the quote." & vbNewLine &
                    "Do you still want to delete it?" & vbNewLine &
                    "Click Yes to delete appointment and un-link Quote, No to Cancel",
                    "Delete Appointment & Un-link Quote",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    ' The quote is unlinked right away, before the delete is committed. No later
                    ' step in this handler sets e.Cancel, so reaching this line means the delete
                    ' proceeds.
                    presenter.UnlinkQuote(Me.Appointment, 0)
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Stores the referral GUID for UpdateReferral in AppointmentsDeleted, or Nothing when
            ' no referral is linked.
            If IsNothing(Me.Appointment.AppointmentReferralGUID) Then
                _deletingAppointmentReferralGuid = Nothing
            Else
                _deletingAppointmentReferralGuid = Me.Appointment.AppointmentReferralGUID.ReferralGUID
            End If

            Try
                Dim DeleteSession As New Session(XpoDefault.DataLayer)
                ' The practitioner is looked up by the scheduler ResourceId and the location by
                ' LabelKey, which serves as the location ID.
                Dim DeletingPractitioner = DeleteSession.FindObject(Of Data.Users)(CriteriaOperator.Parse("[UserID] = ?", ApptGetting.ResourceId))
                Dim Location = DeleteSession.FindObject(Of Data.Locations)(CriteriaOperator.Parse("[LocationID] = ?", ApptGetting.LabelKey))
                ' The delete notification is only built here; AppointmentsDeleted runs it.
                If DeletingPractitioner.SendEmailOnAppointmentChanges Then
                    _notificationBackgroundWorker = New NotificationBackgroundWorker(FindForm, presenter, SendEmailAlertControl, MPPresenter.AppointmentBookPresenter.AppointmentChangeType.AppointmentDeleted, DeletingPractitioner, ApptGetting.Start, ApptGetting.End, ApptGetting.Subject, Location.Location, UserName, Nothing)
                End If
            Catch ex As Exception
                XtraMessageBox.Show("Error in deleting Appointment (1)" & vbNewLine & ex.Message, "Appointment delete error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs after edits are committed. The FetchAppointments handler is detached while the book is
    ''' updated, and the Finally block attaches it again.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsChanged(sender As Object, e As PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsChanged
        If Not IsNothing(Me.Client) AndAlso Me.Client IsNot Nothing Then
            RemoveHandler Me.SchedulerStorage1.FetchAppointments, AddressOf Me.SchedulerStorage1_FetchAppointments
            Try
                Dim xApptChanged As Appointment = Nothing
                ' Only the first object in e.Objects is processed.
                xApptChanged = DirectCast(e.Objects(0), Appointment)
                Me.Appointment = GetAppointment(xApptChanged)
                Me.Client = Me.Appointment.Client

                'Check the type of change that has occurred to the appointment
                Dim PrevPractitionerID As Integer = -1
                Dim AppointmentAlreadyDeleted As Boolean = False
                Dim xChg As Data.MPBaseObject.Change
                ' Walks the record's tracked property changes. A Client change shows a message and
                ' throws; the outer Catch then reports the exception and calls ReloadAppointments,
                ' so the rest of the processing is skipped.
                For Each xChg In Me.Appointment.changes
                    Select Case xChg.PropertyName
                        Case "Client"
                            XtraMessageBox.Show("Cannot alter Client assigned to an Appointment." & vbNewLine &
                                                "Cancelling this edit - please try again.",
                                                "Client Altered",
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Throw New AppointmentClientChangedException(xChg.PrevValue,
                                                                        xChg.Value,
                                                                        Environment.StackTrace,
                                                                        Me.changeMethod)
                    End Select
                    ' Becomes True once any of these eight properties has changed, and stays True.
                    ' It decides whether the calendar entry is synced below.
                    AppointmentAlreadyDeleted = AppointmentAlreadyDeleted OrElse xChg.PropertyName = "PractitionerID" OrElse xChg.PropertyName = "AppointmentItemGUID" _
                        OrElse xChg.PropertyName = "LabelID" OrElse xChg.PropertyName = "AppointmentReferralGUID" OrElse xChg.PropertyName = "AppointmentStartTime" OrElse xChg.PropertyName = "AppointmentEndTime" OrElse xChg.PropertyName = "AppointmentNotes" OrElse
                        xChg.PropertyName = "AppointmentCancelled"
                    ' PrevPractitionerID stays -1 unless the practitioner was changed.
                    If xChg.PropertyName = "PractitionerID" Then PrevPractitionerID = CInt(xChg.PrevValue)
                Next
                Me.AppointmentGUID = Me.Appointment.AppointmentGUID

                Me.Appointment.AppointmentLastUpdated = Now
                ' Refreshes the book. The quick view is reloaded only when the appointment belongs
                ' to the logged-in user.
                UpdateAppointments(True)
                If Me.Appointment.PractitionerID = My.MyApplication.CurrentUser.UserID Then LoadQuickView()
                presenter.CheckAppointmentReferral(Me._initialAppointmentReferral, Me.Appointment.AppointmentReferralGUID, Client)

                ' remove old appt from google calendar if practitioner changed
                Try
                    ' Calendar sync applies only to Normal appointments. After a practitioner
                    ' change, the entry is deleted from the previous practitioner's calendar and
                    ' added to the new one; otherwise it is added or updated under the current
                    ' practitioner. Errors are only reported.
                    If AppointmentAlreadyDeleted AndAlso xApptChanged.Type = AppointmentType.Normal Then
                        If PrevPractitionerID > -1 Then
                            Dim gCalMain As New MPGCal.Main(PrevPractitionerID, My.Forms.MainForm, My.MyApplication.logGCal)
                            gCalMain.DeleteAppointment(Me.Appointment.AppointmentGUID)
                            Dim gCalMain2 As New MPGCal.Main(Me.Appointment.PractitionerID, My.Forms.MainForm, My.MyApplication.logGCal)
                            gCalMain2.AddOrUpdateAppointment(Me.Appointment.AppointmentGUID)
                        Else
                            Dim gCalMain As New MPGCal.Main(Me.Appointment.PractitionerID, My.Forms.MainForm, My.MyApplication.logGCal)
                            gCalMain.AddOrUpdateAppointment(Me.Appointment.AppointmentGUID)
                        End If
                    End If
                Catch ex As Exception
                    My.Application.ReportException(ex, False)
                End Try


                Try
                    ' Runs the notification prepared in AppointmentsChanging, then clears the
                    ' field so the same notification cannot be sent again by a later event.
                    If _notificationBackgroundWorker IsNot Nothing Then
                        _notificationBackgroundWorker.Run()
                        _notificationBackgroundWorker = Nothing
                    End If
                Catch ex As Exception
                    My.Application.ReportException(ex, False)
                End Try

                Try
                    ' A cancelled appointment with a linked referral updates that referral.
                    If Me.Appointment.AppointmentCancelled Then
                        If Not IsNothing(Me.Appointment.AppointmentReferralGUID) Then
                            MPPresenter.AppointmentBookPresenter.UpdateReferral(Me.Appointment.AppointmentReferralGUID.ReferralGUID, Me.Client)
                        End If
                    End If

                    SetAppointmentsLastUpdated()
                    'end of edit. update SMS list here
                    Me.presenter.GetIncomingSMS()
                    Me.presenter.GetIncomingSecureMessages()
                    ' LayoutChanged forces the active view to redraw with the refreshed data.
                    schAppointments.ActiveView.LayoutChanged()
                Catch ex As Exception
                    XtraMessageBox.Show("Error in changed Appointment (2)" & vbNewLine & ex.Message, "Appointment change error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    My.Application.ReportException(ex, False)
                    Exit Sub
                End Try
            Catch ex As Exception
                ' Also catches the client-change exception thrown above. Reloading restores the
                ' book to the stored data.
                My.Application.ReportException(ex, True)
                Me.ReloadAppointments()
            Finally
                ' appointment changed set changeMethod Time to FORCE reload of appointment, in case selected with the appointment currently selected
                Me.changeMethod = String.Empty
                ' Because this is in Finally, FetchAppointments is re-attached even when an
                ' exception escaped; without it the handler would stay detached.
                AddHandler Me.SchedulerStorage1.FetchAppointments, AddressOf Me.SchedulerStorage1_FetchAppointments
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Runs after the delete is committed and uses the state captured in AppointmentDeleting. The
    ''' wait dialog text moves through each step, and Finally hides it. An early Exit Sub in the
    ''' first three stages still hides the dialog, but skips the LayoutChanged and LoadQuickView
    ''' calls after the Try.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsDeleted(sender As Object, e As PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsDeleted
        Try
            Dim xApptDeleted As Appointment = Nothing
            Try
                xApptDeleted = DirectCast(e.Objects(0), Appointment)
            Catch ex As Exception
                XtraMessageBox.Show("Error in deleted Appointment (0)" & vbNewLine & ex.Message, "Appointment delete error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            ' update wait
            My.Forms.MainForm.ShowNewWaitDialog("Removing associated Consult record...")
            Try
                ' DeleteConsultation takes no argument, so it works from state the presenter
                ' already holds.
                Me.presenter.DeleteConsultation()
            Catch ex As Exception
                XtraMessageBox.Show("Error in deleted Appointment (1)" & vbNewLine & ex.Message, "Appointment delete error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            ' update wait
            My.Forms.MainForm.ShowNewWaitDialog("Checking/adjusting Referral record...")
            Try
                ' Uses the referral GUID captured in AppointmentDeleting.
                MPPresenter.AppointmentBookPresenter.UpdateReferral(_deletingAppointmentReferralGuid, Me.Client)
            Catch ex As Exception
                XtraMessageBox.Show("Error in deleted Appointment (2)" & vbNewLine & ex.Message, "Appointment delete error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                My.Application.ReportException(ex, False)
                Exit Sub
            End Try

            ' Calendar removal depends on the practitioner captured before the delete, because the
            ' record no longer exists.
            If GCalEnabled(_deletingAppointmentPractitionerId) Then
                My.Forms.MainForm.ShowNewWaitDialog("Updating Google Calendar...")
                Try
                    If xApptDeleted.Type = AppointmentType.Normal Then
                        Dim gCalMain As New MPGCal.Main(_deletingAppointmentPractitionerId, My.Forms.MainForm, My.MyApplication.logGCal)
                        ' Deletes by the GUID stored while deleting, from that practitioner's
                        ' calendar, and only for Normal appointments.
                        gCalMain.DeleteAppointment(_appointmentGUID)
                    End If
                Catch ex As Exception
                    My.Application.ReportException(ex, False)
                End Try
            End If

            Try
                ' Sends the delete notification prepared in AppointmentDeleting, then clears it.
                If _notificationBackgroundWorker IsNot Nothing Then
                    _notificationBackgroundWorker.Run()
                    _notificationBackgroundWorker = Nothing
                End If
            Catch ex As Exception
                My.Application.ReportException(ex, False)
            End Try

            My.Forms.MainForm.ShowNewWaitDialog("Updating Appointment Book...")
            'end of edit. update SMS list here
            Try
                ' Each refresh call is wrapped separately, so a failed reload does not stop the
                ' SMS and online-booking refresh.
                Me.UpdateAppointments(True)
            Catch ex As Exception
                My.Application.ReportException(ex, False)
            End Try
            Try
                Me.SetAppointmentsLastUpdated()
                Me.presenter.GetIncomingSMS()
                Me.presenter.GetOnlineBookings()
            Catch ex As Exception
                My.Application.ReportException(ex, False)
            End Try
        Finally
            My.Forms.MainForm.HideNewWaitDialog()
        End Try
        schAppointments.ActiveView.LayoutChanged()

        Me.LoadQuickView()

    End Sub

    Friend Sub ChangeCalendarView(ByVal CalendarViewSelected As Integer, ByVal IsToday As Boolean)
        ' The integer is cast straight to SchedulerViewType, so callers must pass a defined value
        ' of that enum. IsToday also moves the view to today.
        Me.schAppointments.ActiveViewType = CType(CalendarViewSelected, SchedulerViewType)
        If IsToday Then Me.schAppointments.Start = Today
    End Sub

    ''' <summary>
    ''' Must always be paired with SchedulerEndUpdate. The control is locked first, then the
    ''' storage.
    ''' </summary>
    Private Sub SchedulerBeginUpdate()
        Me.schAppointments.BeginUpdate()
        Me.SchedulerStorage1.BeginUpdate()
    End Sub

    Private Sub SchedulerEndUpdate()
        ' Unlocks in the reverse order (storage, then control) and then applies visibility rules
        ' to the redrawn scheduler.
        Me.SchedulerStorage1.EndUpdate()
        Me.schAppointments.EndUpdate()
        SchedularVisibilityManager()
    End Sub

    ''' <summary>
    ''' The setter rebinds only when the scheduler is idle: nothing is being dragged, animated or
    ''' resized, and no in-place editor, modal form or popup menu is open. InFindAppointment
    ''' overrides this. Otherwise the new collection is ignored and the old one stays bound.
    ''' </summary>
    Public Property Appointments As XPCollection(Of Data.Appointments) Implements IAppointmentBook.AppointmentList
        Get
            Return Me._appointments
        End Get
        Set(value As XPCollection(Of Data.Appointments))
            Dim StateService As ISchedulerStateService = Me.schAppointments.Services.SchedulerState
            If (Not StateService.AreAppointmentsDragged AndAlso Not StateService.IsAnimationActive AndAlso Not StateService.IsAppointmentResized AndAlso Not StateService.IsInplaceEditorOpened AndAlso Not StateService.IsModalFormOpened AndAlso Not StateService.IsPopupMenuOpened) OrElse InFindAppointment Then
                Me.SchedulerBeginUpdate()
                ' CurrentInterval is reset to OldInterval before the data source is swapped, all
                ' inside one update batch.
                CurrentInterval = OldInterval
                Me._appointments = value
                Me.SchedulerStorage1.Appointments.DataSource = Me._appointments
                Me.SchedulerEndUpdate()
            End If
        End Set
    End Property


#Region "Scheduler View Events - Refresh CurrentDateInterval"

    ''' <summary>
    ''' Starts an update batch that ActiveViewChanged closes, so a view switch and its ruler change
    ''' redraw once.
    ''' </summary>
    Private Sub schAppointments_ActiveViewChanging(ByVal sender As Object, ByVal e As ActiveViewChangingEventArgs) Handles schAppointments.ActiveViewChanging
        Me.SchedulerBeginUpdate()
    End Sub
    Private Sub schAppointments_ActiveViewChanged(ByVal sender As Object, ByVal e As EventArgs) Handles schAppointments.ActiveViewChanged

        ' The ruler is set before EndUpdate so the new view first draws at the configured scale.
        Me.SetRulerTimeInterval()
        Me.SchedulerEndUpdate()

        ' Remembers the new view type in _activeView.
        Me._activeView = Me.schAppointments.ActiveViewType

    End Sub

#End Region

#Region " Set Appointment Book Ruler Scale "

    ''' <summary>
    ''' Sets the ruler scale in minutes from settings, but only for the Day and WorkWeek views, on
    ''' their first time ruler. A TimeRulerScale of 15 gives 15-minute slots. The view type is then
    ''' saved as the default calendar view.
    ''' </summary>
    Public Sub SetRulerTimeInterval()
        If Me.schAppointments.ActiveViewType = SchedulerViewType.Day Then
            Dim xDay As DayView = DirectCast(Me.schAppointments.ActiveView, DayView)
            xDay.TimeScale = New TimeSpan(0, Convert.ToInt32(My.MyApplication.MPS.TimeRulerScale), 0)
            xDay.TimeRulers(0).ShowMinutes = My.MyApplication.MPS.TimeRulerScaleShowMinutes
        End If
        If Me.schAppointments.ActiveViewType = SchedulerViewType.WorkWeek Then
            Dim xWeek As WorkWeekView = DirectCast(Me.schAppointments.ActiveView, WorkWeekView)
            xWeek.TimeScale = New TimeSpan(0, Convert.ToInt32(My.MyApplication.MPS.TimeRulerScale), 0)
            xWeek.TimeRulers(0).ShowMinutes = My.MyApplication.MPS.TimeRulerScaleShowMinutes
        End If

        My.MyApplication.MPS.CalendarTimespanDefault = CInt(Me.schAppointments.ActiveViewType)

    End Sub

#End Region

#End Region

#Region " Allow Appointment Changes "

    ''' <summary>
    ''' Only AllowAppointmentCreate is routed to this check.
    ''' </summary>
    Private Sub schAppointments_AllowAppointmentChanges(sender As Object, e As AppointmentOperationEventArgs) Handles schAppointments.AllowAppointmentCreate
        Me.AllowAppointmentChanges(e)
    End Sub

    ''' <summary>
    ''' If e.Appointment is Nothing, e.Allow is left untouched. A start time before now is refused
    ''' unless post-dated appointments are allowed.
    ''' </summary>
    Private Sub AllowAppointmentChanges(ByVal e As AppointmentOperationEventArgs)
        If Not IsNothing(e.Appointment) Then
            If e.Appointment.Start < Date.Now AndAlso My.MyApplication.MPS.AllowPostDatedAppointments = False Then
                e.Allow = False
                Exit Sub
            End If
            e.Allow = True
            ' GetRow returns the Data.Appointments row bound to the scheduler appointment. Its
            ' CanEditAppt flag has the final say.
            If Not CType(e.Appointment.GetRow(SchedulerStorage1), Data.Appointments).CanEditAppt Then
                e.Allow = False
            End If

        End If
    End Sub

#Region "Private Members"
#End Region

#End Region

End Class
End Namespace
