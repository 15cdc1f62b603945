' Runs the appointment editor's editing logic. UpdateForm copies the presenter's values into the
' controls, and the EditValueChanged handlers write date and time edits back to the presenter.
' GetClients, GetClientReferrals and GetUsers fill the lookup lists. btnOK_Click validates the
' form, copies every control back to the presenter, applies changes and commits the unit of work.
' The checks report failure only through the shared DisableClose flag, so their call order
' matters. IsUpdateSuspended stops the handlers from writing back while UpdateForm or
' UpdateIntervalControls are filling the controls.
#Region " Imports "

Imports System.Configuration

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Utils.Win

Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports vellaLix.MPGCal
Imports vellaLix.TelriRa


#End Region

Namespace vellaLix.UI
    Partial Public Class AppointmentEditView_Grid
        Inherits DevExpress.XtraEditors.XtraForm
        Implements vellaLix.MPPresenter.IAppointmentEdit

#Region " Methods "
        ''' <summary>
        ''' Runs the checks in a fixed order. Each failed check sets DisableClose, resets the
        ''' cursor, usually shows a message, and returns with the form still open. Only after every
        ''' check passes are the values pushed to the presenter, the status and reminders adjusted,
        ''' the changes applied and the form closed.
        ''' </summary>
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Cursor.Current = Cursors.WaitCursor

            'check for appointment conflicts
            CheckAppointmentConflicts()
            ' CheckAppointmentConflicts reports only through DisableClose, so the flag is read
            ' straight after the call. This check also sets the flag back to False when it passes,
            ' which clears a True left over from an earlier failed OK press.
            If DisableClose = True Then
                Exit Sub
            End If

            'check if allowed to set appointment in the past
            CheckAllowPostDatedAppointments()
            ' CheckAllowPostDatedAppointments only ever sets the flag to True. This test therefore
            ' depends on the conflict check having reset it just before.
            If DisableClose = True Then
                Exit Sub
            End If

            'check if all settings for an appointment are valid - only checks for day and all day appointments
            '1) start time is less than end time
            If presenter.IsAppointmentTimeValid = False Then
                ' An invalid start/end pair blocks saving only for appointments not marked
                ' cancelled. No message is shown here; the form simply stays open.
                If chkAppointmentCancelled.Checked = False Then
                    DisableClose = True
                    Exit Sub
                End If
            End If

            _parentForm.TimeChecked = True
            Cursor.Current = Cursors.WaitCursor
            ' Clears the flag before the type-specific checks below, each of which sets it back to
            ' True when it fails.
            DisableClose = False

            ' The option group decides where ClientGUID comes from: 1 takes the client lookup, 2
            ' the meeting lookup, and 3 a fixed GUID.
            Select Case CInt(rgrpApptType.EditValue)
                Case 1 'Client Appt
                    'make sure a client has been chosen
                    If IsNothing(cboClients.EditValue) Then
                        Cursor.Current = Cursors.Default
                        XtraMessageBox.Show("You must select a Client before setting the Appointment", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        DisableClose = True
                        Exit Sub
                    End If
                    ClientGUID = CType(cboClients.EditValue, Guid)
                Case 2 'Meeting
                    'make sure a meeting has been chosen
                    If IsNothing(cboMeetings.EditValue) Then
                        Cursor.Current = Cursors.Default
                        ' An empty meetings list is told apart from an unselected one, so the user
                        ' is sent to data maintenance instead of being asked to pick from nothing.
                        If CType(cboMeetings.Properties.DataSource, XPView).Count = 0 Then
                            XtraMessageBox.Show("No Meeting Types exist in the list.  Please go to System > Data Maintenance and add a Meeting Type.", "No Meeting Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show("You must select a Meeting Type before setting the Appointment", "No Meeting Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                        DisableClose = True
                        Exit Sub
                    End If
                    ClientGUID = CType(cboMeetings.EditValue, Guid)
                Case 3  'Casual Appt
                    'make sure a note has been specified
                    If IsNothing(meNotesCasual.EditValue) OrElse meNotesCasual.Text.Equals(String.Empty) Then
                        Cursor.Current = Cursors.Default
                        XtraMessageBox.Show("You must enter a note before setting the Casual Appointment", "Notes must be entered", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        DisableClose = True
                        meNotesCasual.Focus()
                        Exit Sub
                    End If
                    ' ClientGUID is assigned before presenter.GetClient is called.
                    ClientGUID = New Guid("11111111-1111-1111-1111-111111111111")
                    presenter.GetClient()
            End Select

            'make sure a classification type of appointment is chosen
            If ClientGUID = Nothing Then
                Cursor.Current = Cursors.Default
                XtraMessageBox.Show("Must select a Client before setting the Appointment", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
                DisableClose = True
                Exit Sub
            End If

            'set the subject equal to the client name - this does not get set automatically
            Select Case CInt(rgrpApptType.EditValue)
                ' The subject is the lookup's display text. Casual appointments leave
                ' presenter.Subject as it was.
                Case 1 'Client Appt
                    presenter.Subject = cboClients.Text
                Case 2 'Meeting
                    presenter.Subject = cboMeetings.Text
                Case 3 'Casual Appt

            End Select

            ' The status and label editors were bound to schedular.Storage in UpdateForm, so the
            ' objects read here come from that storage.
            presenter.SetStatus(edStatus.AppointmentStatus)
            presenter.SetLabel(edLabel.AppointmentLabel)
            'set the consultation type for MBS.  Need to check if its nothing first 
            If CInt(rgrpApptType.EditValue) = 1 AndAlso _
                Not IsNothing(presenter.ItemGUID) AndAlso _
                Not IsNothing(grdConsultationType.EditValue) AndAlso _
                Not grdConsultationType.EditValue.Equals(Guid.Empty) AndAlso _
                Not grdConsultationType.EditValue.Equals(String.Empty) Then
                ' The default consultation type is set only for client appointments that have an
                ' item and a non-empty grid selection; both an empty GUID and an empty string are
                ' rejected. The value passed is presenter.ItemGUID.ItemGUID, not the grid's
                ' EditValue.
                presenter.SetDefaultConsultationType(presenter.ItemGUID.ItemGUID)
            Else
                'must have the consultation type set otherwise the appt will not save.. so for now make sure the default one is set!
                presenter.ItemGUID = Nothing
            End If

            ' These fields are copied for every appointment type. DirectCast needs the lookup
            ' value to be a boxed Integer; any other type throws InvalidCastException.
            presenter.AppointmentCreatedBy = DirectCast(cboAppointmentCreatedBy.EditValue, Integer)
            ' .Date drops the time part, so only the calendar day is stored for the creation and
            ' letter dates.
            presenter.AppointmentCreated = dteAppointmentCreated.DateTime.Date
            presenter.AppointmentConfirmationLetter = chkSendConfirmationLetter.Checked
            presenter.AppointmentConfirmationLetterDate = dteConfirmationLetterSentDate.DateTime.Date
            presenter.AppointmentConfirmationLetterSent = chkConfirmationLetterSent.Checked
            presenter.AppointmentNotes = txtAppointmentNotes.Text
            presenter.ClientHasArrived = chkClientHasArrived.Checked
            presenter.AppointmentCancelled = chkAppointmentCancelled.Checked
            ' CType of an empty lookup to Guid yields Guid.Empty.
            presenter.CancellationReasonGUID = CType(cboCancellationReason.EditValue, Guid)
            presenter.ResourceId = DirectCast(cboPractitioner.EditValue, Integer)
            ' UpdateForm and UpdateIntervalControls load only the date part into the date editors,
            ' and the time editor's TimeOfDay is added to it. For example, a day at midnight plus
            ' 09:30 gives 09:30 on that day.
            presenter.Start = dtStart.DateTime + timeStart.Time.TimeOfDay
            presenter.End = dtEnd.DateTime + timeEnd.Time.TimeOfDay
            presenter.AllDay = checkAllDay.Checked
            presenter.AppointmentTypeID = CInt(rgrpApptType.EditValue)
            presenter.AppointmentReferralGUID = CType(ddReferral.EditValue, Referral)

            Select Case CInt(rgrpApptType.EditValue)
                ' For casual appointments the notes come from meNotesCasual, overwriting the
                ' txtAppointmentNotes value assigned above.
                Case 3
                    presenter.AppointmentNotes = meNotesCasual.Text
                    presenter.AppointmentTypeID = 3
            End Select

            'check if appointment has a referral, and is a new appointment
            'if so - check if referral has expired
            If (schedular.Storage.Appointments.IsNewAppointment(apt)) OrElse _
                (IsNothing(presenter.AppointmentReferralGUID) = False AndAlso _referralGuid <> presenter.AppointmentReferralGUID.ReferralGUID) Then
                ' The expiry test runs only for new appointments or when the chosen referral
                ' differs from _referralGuid. A visit count of zero or less means no limit is
                ' checked. Example: 5 allowed and 5 used leaves 0, so saving is blocked; with 4
                ' used it proceeds.
                If _noOfReferralVisits > 0 Then
                    If (_noOfReferralVisits - _qtyOfReferralVisitsUsed) <= 0 Then
                        Cursor.Current = Cursors.Default
                        XtraMessageBox.Show(String.Format("The selected Referral has expired.{0}Referral Qty: {1}{0}Referral visits used: {2}", vbNewLine, _noOfReferralVisits, _qtyOfReferralVisitsUsed), "Referral visits completed", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        DisableClose = True
                        Exit Sub
                    End If
                End If
            End If

            'amend appointment reminder times
            If apt.IsRecurring = False Then
                'clear out previous reminder time
                apt.Reminders.Clear()
                ' For a non-recurring appointment, the existing reminders on apt are cleared
                ' before the presenter gets the new values. When no reminder is wanted,
                ' TimeSpan.MinValue is stored with HasReminder False. The CType requires
                ' ddReminder to hold a TimeSpan.
                If chkReminder.Checked = True Then
                    presenter.HasReminder = True
                    presenter.ReminderTimeBeforeStart = CType(ddReminder.EditValue, TimeSpan)
                Else
                    presenter.HasReminder = False
                    presenter.ReminderTimeBeforeStart = TimeSpan.MinValue
                End If
            ElseIf apt.IsOccurrence Then
                ' Occurrences get the same reminder values without clearing apt.Reminders. A
                ' recurring appointment that is not an occurrence falls through both branches and
                ' keeps its reminder settings.
                If chkReminder.Checked = True Then
                    presenter.HasReminder = True
                    presenter.ReminderTimeBeforeStart = CType(ddReminder.EditValue, TimeSpan)
                Else
                    presenter.HasReminder = False
                    presenter.ReminderTimeBeforeStart = TimeSpan.MinValue
                End If
            End If

            'set status to waiting if it is currently accepted
            If _originalStatus = 1 OrElse _originalStatus = 7 Then
                'if cancelled set to cancelled, else set to waiting
                Dim onlineBookingResult As Integer
                Dim onlineBookingStatus As Integer
                ' The cancelled box picks both the new status and the pair of online booking codes
                ' sent to UpdateOnlineBooking: (2, 3) when not cancelled and (5, 6) when
                ' cancelled. The booking is identified by the parent form's AppointmentGUID. All
                ' of this happens before ApplyChanges below.
                If presenter.AppointmentCancelled = False Then
                    SetAppointmentStatus(AppointmentStatusType.Waiting)
                    onlineBookingStatus = 2
                    onlineBookingResult = 3
                Else
                    SetAppointmentStatus(AppointmentStatusType.Cancelled)
                    onlineBookingStatus = 5
                    onlineBookingResult = 6
                End If

                'update the online booking status if it's booked or accepted
                presenter.UpdateOnlineBooking(_parentForm.AppointmentGUID, onlineBookingStatus, onlineBookingResult)

            End If

            'update the appointment only if a change has been made!
            If presenter.IsAppointmentChanged = True Then
                ' When the presenter reports no change, ApplyChanges is skipped.
                presenter.ApplyChanges()
            End If

            'Save any new reminders
            If presenter.AppointmentTypeID = AppointmentType_Enum.Client Then
                ' Only client appointments get a reminder record, created from GetAppointment(apt)
                ' when none exists yet, and the six reminder flags. The unit of work is committed
                ' only on this path in this method.
                If IsNothing(presenter.AptReminder) Then
                    presenter.AddAptReminder(GetAppointment(apt))
                End If
                presenter.SMSReminder = chkSendSMSReminder.Checked
                presenter.EmailReminder = chkSendEmailReminder.Checked
                presenter.SMSReminderSent = chkSMSRemindersSent.Checked
                presenter.EmailReminderSent = chkEmailReminderSent.Checked
                presenter.PhoneReminder = chkPhoneReminder.Checked
                presenter.PhoneReminderSent = chkPhoneReminderSent.Checked

                'at end of transaction commit all changes to the DB
                presenter.lparentUOW.CommitChanges()
            End If

            ' Close is reached only when every check above passed. The cursor is reset after the
            ' form is closed.
            Me.Close()
            Cursor.Current = Cursors.Default
        End Sub

        ''' <summary>
        ''' Acts only when the application setting disallows past appointments, and cancelled
        ''' appointments are exempt. It can only set DisableClose to True, never back to False, so
        ''' the caller must clear the flag before relying on it.
        ''' </summary>
        Private Sub CheckAllowPostDatedAppointments()
            If My.MyApplication.MPS.AllowPostDatedAppointments = False Then 'prevent player from setting an appt in the past
                If ApptInPast() = True And chkAppointmentCancelled.Checked = False Then
                    Cursor.Current = Cursors.Default

                    XtraMessageBox.Show("The Appointment cannot be in the past. Please select a date and start time in the future", "Invalid Appointment Start Time", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DisableClose = True
                    Exit Sub
                End If
            End If
        End Sub

        ''' <summary>
        ''' Sets DisableClose in every branch: True on an unresolved conflict, False when conflicts
        ''' are allowed or resolved. That is why btnOK_Click can call it first to reset the flag.
        ''' </summary>
        Private Sub CheckAppointmentConflicts()
            If AllowAppointmentConflicts = False Then
                If presenter.IsConflictResolved() = False Then
                    Cursor.Current = Cursors.Default

                    XtraMessageBox.Show("The Appointment conflicts with an existing Appointment. Please select an alternate date or start time.", "Appointment Conflict", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DisableClose = True
                    Exit Sub
                Else
                    DisableClose = False
                End If
            Else
                DisableClose = False
            End If

        End Sub

        ' Summary:
        '     Updates the form's control values.
        Public Sub UpdateForm() Implements vellaLix.MPPresenter.IAppointmentEdit.UpdateForm
            ' Both suspensions wrap the loading. The EditValueChanged handlers check
            ' IsUpdateSuspended, so they do not write half-loaded values back to the presenter. An
            ' exception is shown as a message and stops loading at the failing step.
            Me.SuspendLayout()
            SuspendUpdate()
            Try
                _allowApptConflicts = My.MyApplication.MPS.AllowConflictingAppointments

                'update the label
                edLabel.Storage = schedular.Storage
                ' Storage is assigned to each editor before the label or status is looked up by
                ' the presenter's key in the same storage.
                edLabel.AppointmentLabel = schedular.Storage.Appointments.Labels.GetById(presenter.LabelKey)
                'update the status
                edStatus.Storage = schedular.Storage
                edStatus.AppointmentStatus = schedular.Storage.Appointments.Statuses.GetById(presenter.StatusKey)
                cboPractitioner.EditValue = presenter.ResourceId
                dtStart.DateTime = presenter.Start.Date
                dtEnd.DateTime = presenter.End.Date
                ' The time editors hold the time of day as ticks added to Date.MinValue. For
                ' example, a 14:15 start becomes Date.MinValue at 14:15, and the handlers read
                ' back only TimeOfDay.
                timeStart.Time = Date.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks)
                timeEnd.Time = Date.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks)
                checkAllDay.Checked = presenter.AllDay
                rgrpApptType.EditValue = presenter.AppointmentTypeID

                'set ClientGUID value
                If IsNothing(presenter.Client) Then
                    ' With no client, ClientGUID becomes Guid.Empty, which the OK check later
                    ' rejects for client and meeting appointments.
                    ClientGUID = Nothing
                Else
                    ClientGUID = presenter.Client.ClientGUID
                End If

                'set the grid lookup to the current client, or if nothing selected create client on form opening
                Select Case CInt(rgrpApptType.EditValue)
                    ' Casual appointments show their notes in meNotesCasual. txtAppointmentNotes
                    ' receives the same notes further down.
                    Case 1 'Client Appt
                        cboClients.EditValue = ClientGUID
                    Case 2 'Meeting
                        cboMeetings.EditValue = ClientGUID
                    Case 3 'Casual Appt
                        meNotesCasual.EditValue = presenter.AppointmentNotes
                End Select

                ' Without an item, the consultation grid keeps whatever value it had.
                If Not IsNothing(presenter.ItemGUID) Then
                    grdConsultationType.EditValue = presenter.ItemGUID.ItemGUID()
                End If
                'update the reminder times
                If Not IsNothing(presenter.AptReminder) AndAlso presenter.AppointmentTypeID = AppointmentType_Enum.Client Then
                    ' The reminder boxes load only for client appointments with a reminder record,
                    ' which matches the save path in btnOK_Click.
                    chkSendSMSReminder.Checked = presenter.SMSReminder
                    chkSendEmailReminder.Checked = presenter.EmailReminder
                    chkSMSRemindersSent.Checked = presenter.SMSReminderSent
                    chkEmailReminderSent.Checked = presenter.EmailReminderSent
                    chkPhoneReminder.Checked = presenter.PhoneReminder
                    chkPhoneReminderSent.Checked = presenter.PhoneReminderSent
                End If

                chkSendConfirmationLetter.Checked = presenter.AppointmentConfirmationLetter
                dteConfirmationLetterSentDate.DateTime = presenter.AppointmentConfirmationLetterDate
                chkConfirmationLetterSent.Checked = presenter.AppointmentConfirmationLetterSent
                cboAppointmentCreatedBy.EditValue = presenter.AppointmentCreatedBy
                dteAppointmentCreated.EditValue = presenter.AppointmentCreated
                txtAppointmentNotes.EditValue = presenter.AppointmentNotes
                chkClientHasArrived.Checked = presenter.ClientHasArrived
                chkAppointmentCancelled.Checked = presenter.AppointmentCancelled
                cboCancellationReason.EditValue = presenter.CancellationReasonGUID
                ddReferral.EditValue = presenter.AppointmentReferralGUID

                ' When there is no reminder, ddReminder is disabled but keeps its previous value.
                If presenter.HasReminder = True Then
                    chkReminder.Checked = True
                    ddReminder.EditValue = presenter.ReminderTimeBeforeStart
                    ddReminder.Enabled = True
                Else
                    chkReminder.Checked = False
                    ddReminder.Enabled = False
                End If

                ' CheckPractitioner runs inside the Try, so its exceptions are reported through
                ' the same message box.
                CheckPractitioner()

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message)

            Finally
                ResumeUpdate()
            End Try
            ' Runs after ResumeUpdate because UpdateIntervalControls does nothing while updates
            ' are suspended.
            UpdateIntervalControls()
            Me.ResumeLayout()
        End Sub

        Private Sub AppointmentEditView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
            ' openRecurrenceForm is a one-shot flag, cleared before the recurrence form opens.
            ' Activated fires again when that dialog closes and focus returns, so the form is not
            ' reopened.
            If openRecurrenceForm Then
                openRecurrenceForm = False
                OnRecurrenceButton()
            End If
        End Sub

        ' Summary:
        '     Updates the visibility and value of the time controls.
        Public Sub UpdateIntervalControls() Implements vellaLix.MPPresenter.IAppointmentEdit.UpdateIntervalControls
            ' Does nothing while updates are suspended, and suspends them itself so its
            ' assignments do not trigger handlers that write back to the presenter. All four
            ' date/time editors are disabled for all-day appointments and for recurrence patterns.
            ' For example, a recurring pattern with AllDay False is locked, while an occurrence
            ' stays editable.
            If Not IsUpdateSuspended Then
                SuspendUpdate()
                Try
                    dtStart.DateTime = presenter.Start.Date
                    dtEnd.DateTime = presenter.End.Date
                    timeStart.Time = Date.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks)
                    timeEnd.EditValue = Date.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks)

                    dtStart.Enabled = Not (presenter.AllDay Or (_apt.IsRecurring And apt.Type = AppointmentType.Pattern))
                    dtEnd.Enabled = Not (presenter.AllDay Or (_apt.IsRecurring And apt.Type = AppointmentType.Pattern))
                    timeStart.Enabled = Not (presenter.AllDay Or (_apt.IsRecurring And apt.Type = AppointmentType.Pattern))
                    timeEnd.Enabled = Not (presenter.AllDay Or (_apt.IsRecurring And apt.Type = AppointmentType.Pattern))

                Finally
                    ResumeUpdate()
                End Try
            End If
        End Sub

        Private Sub dtStart_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtStart.EditValueChanged
            If Not IsUpdateSuspended Then
                ' Only the date part of the date editor is combined with the time of day.
                ' UpdateIntervalControls is called even while suspended, where it returns at once.
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
            End If
            UpdateIntervalControls()
        End Sub

        Private Sub timeStart_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles timeStart.EditValueChanged
            If Not IsUpdateSuspended Then
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
            End If
            UpdateIntervalControls()
        End Sub

        Private Sub timeEnd_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles timeEnd.EditValueChanged
            If Not IsUpdateSuspended Then
                ' Rejected end values are reverted to the presenter's current end time instead of
                ' being stored. Unlike the start handlers, these do not refresh the interval
                ' controls.
                If IsIntervalValid() Then
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
                Else
                    timeEnd.EditValue = presenter.End.TimeOfDay
                End If
            End If
        End Sub

        Private Sub dtEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtEnd.EditValueChanged
            If Not IsUpdateSuspended Then
                ' A rejected date reverts the editor to presenter.End.Date, so the presenter never
                ' holds an end before the start from this edit.
                If IsIntervalValid() Then
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
                Else
                    dtEnd.EditValue = presenter.End.Date
                End If
            End If
        End Sub

        ' Summary:
        '     Gets a value that indicates whether an interval is correct.
        '
        ' Returns:
        '     true if an interval is correct; otherwise, false.
        Public Function IsIntervalValid() As Boolean Implements vellaLix.MPPresenter.IAppointmentEdit.IsIntervalValid
            ' Both endpoints are built from the editors, not the presenter, and an equal start and
            ' end counts as valid. For example, on one day a start of 10:00 with an end of 09:45
            ' is invalid, while an end of 10:00 is valid.
            Dim newEnd As DateTime = dtEnd.DateTime.AddTicks(timeEnd.Time.TimeOfDay.Ticks)
            Dim newStart As DateTime = dtStart.DateTime.AddTicks(timeStart.Time.TimeOfDay.Ticks)
            Return newEnd >= newStart
        End Function

        Private Sub checkAllDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkAllDay.CheckedChanged
            ' Written to the presenter without the suspension check, then the editors are enabled
            ' or disabled to match.
            presenter.AllDay = checkAllDay.Checked
            UpdateIntervalControls()
        End Sub

        Public Sub GetClients() Implements MPPresenter.IAppointmentEdit.GetClients
            Dim clients = presenter.GetClients
            Dim meetings = presenter.GetMeetings

            'set clients/meetings datasource and sortorder
            Dim cbo = cboClients.Properties
            ' The client setting chooses which name column is visible, displayed and sorted
            ' ascending. This is set before DataSource is assigned, and ForceInitialize then
            ' applies it.
            If My.MyApplication.MPS.ClientNameLastFirst = True Then
                'Display LastName First
                cbo.Columns("ClientLastFirstName").Visible = True
                cbo.Columns("ClientFirstLastName").Visible = False
                cbo.DisplayMember = "ClientLastFirstName"
                cbo.Columns("ClientLastFirstName").SortOrder = ColumnSortOrder.Ascending
                cbo.SortColumnIndex = cbo.Columns.IndexOf(cbo.Columns("ClientLastFirstName"))
            Else
                'Display FirstName First
                cbo.Columns("ClientLastFirstName").Visible = False
                cbo.Columns("ClientFirstLastName").Visible = True
                cbo.DisplayMember = "ClientFirstLastName"
                cbo.Columns("ClientFirstLastName").SortOrder = ColumnSortOrder.Ascending
                cbo.SortColumnIndex = cbo.Columns.IndexOf(cbo.Columns("ClientFirstLastName"))
            End If

            cbo.DataSource = clients
            cbo.ValueMember = "ClientGUID"
            cbo.ForceInitialize()
            cbo = Nothing

            Dim cbom = cboMeetings.Properties
            cbom.DataSource = meetings
            ' Meetings use ClientGUID as the value, so both lookups yield a Guid that btnOK_Click
            ' casts to Guid. Meetings always display first-last, whatever the client setting.
            cbom.ValueMember = "ClientGUID"
            cbom.DisplayMember = "ClientFirstLastName"

        End Sub

        Public Sub GetClientReferrals() Implements MPPresenter.IAppointmentEdit.GetClientReferrals
            'update list of client referrals
            'clear current selection
            ddReferral.EditValue = Nothing

            ' presenter.Client is dereferenced without a check, so it must be set before this is
            ' called.
            Dim col As XPCollection(Of Referral) = presenter.Client.Referrals

            With ddReferral.Properties
                ' "This" makes the lookup's EditValue the Referral object itself, which
                ' btnOK_Click casts back to Referral.
                .ValueMember = "This"
                .DisplayMember = "ReferrersReferrerFullName"
                .DataSource = col
            End With

            If IsNothing(col) Then
                presenter.AppointmentReferralGUID = Nothing
                ddReferral.EditValue = Nothing
            Else
                'set the referral to be the current referral.  if no referral is current set the field to be empty
                If presenter.IsNewAppointment = True Then
                    'its is a new appt. 
                    For Each referral As Referral In col
                        ' For a new appointment the first referral flagged current is selected. If
                        ' none is flagged, the selection stays empty from the clear above.
                        If referral.IsCurrentReferral.Equals(True) Then
                            ddReferral.EditValue = referral
                            Exit Sub
                        End If
                    Next
                Else
                    If IsNothing(presenter.AppointmentReferralGUID) = False Then
                        'its an existing appointment.  if there is a referral assigned to the appointment.
                        'if the referral exists in the dropdown then keep the value, otherwise clear out the referral value
                        Dim gotReferral As Boolean
                        For Each referral As Referral In col
                            ' An existing appointment keeps its referral only if a referral with
                            ' the same GUID is in the client's list. The editor is then given the
                            ' presenter's object, not the matched list item.
                            If referral.ReferralGUID.Equals(presenter.AppointmentReferralGUID.ReferralGUID) Then
                                gotReferral = True
                                Exit For
                            End If
                        Next
                        If gotReferral = True Then
                            ddReferral.EditValue = presenter.AppointmentReferralGUID
                        Else
                            ' A referral no longer in the client's list is removed from both the
                            ' presenter and the editor.
                            presenter.AppointmentReferralGUID = Nothing
                            ddReferral.EditValue = Nothing
                        End If

                    Else
                        'clear out any referral
                        presenter.AppointmentReferralGUID = Nothing
                        ddReferral.EditValue = Nothing
                    End If
                End If
            End If

        End Sub

        Public Sub GetUsers() Implements MPPresenter.IAppointmentEdit.GetUsers

            'set users and defaults
            Dim cbo1 = cboAppointmentCreatedBy.Properties
            ' UserID is the value member, so EditValue is the Integer that btnOK_Click reads with
            ' DirectCast. The value and display members are set before the data source is bound.
            cbo1.ValueMember = "UserID"
            cbo1.DisplayMember = "UserFirstLastName"
            cbo1.DataSource = My.MyApplication.ActiveUserList

        End Sub

#End Region

    End Class
End Namespace
