' Handles the appointment book's scheduler events for deleting, creating and editing appointments.
' It decides for each appointment whether the action is allowed, then opens the grid edit form in
' place of the scheduler's built-in dialog. Editing flows from the EditAppointmentFormShowing
' handler through Create_EditAppointments, which prepares the appointment, AppointmentGUID and the
' initial referral, to Create_EditAppointmentsExtracted, which applies any pending client or
' preset times, shows the form and cleans up. AddCustomFieldsMapping registers the custom field
' names that the handlers read from CustomFields, such as Client, AppointmentTypeID and
' CanEditAppt. The remaining members keep calendar visibility and colours in step with
' practitioner records and build the text and description drawn in each appointment cell.
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.Drawing
Imports System.Text
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports SharedCode.Common

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule


    'TFS 6123 : Appointment Reminder Notification Centre v2


    Private Sub schAppointments_AllowAppointmentDeletion(ByVal sender As Object, ByVal e As AppointmentOperationEventArgs) Handles schAppointments.AllowAppointmentDelete

        ' Deletion is judged only when the scheduler supplies an appointment; otherwise e.Allow
        ' keeps whatever value the scheduler gave it.
        If Not e.Appointment Is Nothing Then

            ' Past appointments are blocked unless the practice allows post-dated appointments;
            ' for example one that started an hour ago with the setting off returns here with
            ' Allow False and skips the permission check below.
            If e.Appointment.Start < Date.Now AndAlso Not My.MyApplication.MPS.AllowPostDatedAppointments Then
                e.Allow = False
                Return
            End If

            ' Allowed by default; only Bp_Allied_Health appointments are narrowed further, by
            ' their CanEditAppt custom field.
            e.Allow = True

            'If Jallevio Allied Type then we need to set CanEditAppt depending on the Practitioner hours
            If CType(e.Appointment.CustomFields.Item("AppointmentTypeID"), Integer) <> AppointmentType.Bp_Allied_Health Then
                e.Allow = True

            Else
                ' A missing CanEditAppt value counts as permitted; otherwise the stored flag
                ' decides whether the appointment can be deleted.
                If IsNothing(e.Appointment.CustomFields.Item("CanEditAppt")) Then e.Allow = True Else e.Allow = CBool(e.Appointment.CustomFields.Item("CanEditAppt"))
            End If

        End If

    End Sub


    ''' <summary>
    ''' Runs before the scheduler shows its edit dialog. Every path that reaches
    ''' Create_EditAppointments ends with e.Handled set, so the scheduler's own form is replaced by
    ''' the application's grid form.
    ''' </summary>
    Private Sub schAppointments_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As AppointmentFormEventArgs) Handles schAppointments.EditAppointmentFormShowing

        ' Records in a shared field that the change came through the edit form; it is set before
        ' any early exit below.
        changeMethod = "EditForm"

        'If we're in edit mode then check if its a Jallevio allied Appt and if the current Practitioner has access to the selected Calendar.
        If Not SchedulerStorage1.Appointments.IsNewAppointment(e.Appointment) Then
            ' For existing Bp_Allied_Health appointments, the persisted Appointments row is read
            ' and its CanEditAppt decides; setting Handled and leaving stops any form from
            ' opening.
            If e.Appointment.CustomFields.Item("AppointmentTypeID").Equals(CInt(AppointmentType.Bp_Allied_Health)) Then
                Dim a = CType(e.Appointment.GetRow(SchedulerStorage1), Data.Appointments)
                If Not a.CanEditAppt Then
                    XtraMessageBox.Show("Not permitted", "Jallevio Allied Permissions", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If


        'Check for holidays only if we are creating a new appointment

        If SchedulerStorage1.Appointments.IsNewAppointment(e.Appointment) Then
            ' The holiday warning applies only to new appointments and compares the start date
            ' alone, so a new appointment at any time on a holiday triggers it; answering No
            ' cancels with Handled set.
            If FindHoliday(Convert.ToDateTime(e.Appointment.Start.Date)) = True Then
                If XtraMessageBox.Show("You are trying to create an appointment on a Holiday. Do you wish to continue?", "Holiday Appointment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If

        'This disables updating, to prevent Execption from reentrant call occuring from AppointmentChanging Event being raised
        'the control will refresh when it is determined that no updates are taking place via the EndUpdate method.
        schAppointments.BeginUpdate()

        ' Create_EditAppointments catches every exception, so once BeginUpdate has run, EndUpdate
        ' below is always reached. The early exits above return before BeginUpdate, which keeps
        ' the pair balanced.
        Create_EditAppointments(e)

        'This enables updating, to prevent Execption from reentrant call occuring from AppointmentChanging Event being raised
        'the control will refresh when it is determined that no updates are taking place via the EndUpdate
        schAppointments.EndUpdate()


    End Sub

    ''' <summary>
    ''' Prepares the appointment for the edit form: it resolves or creates the appointment, sets
    ''' AppointmentGUID and the recurrence flag, then hands over to
    ''' Create_EditAppointmentsExtracted. All outcomes, including errors, leave e.Handled True.
    ''' </summary>
    Public Sub Create_EditAppointments(ByRef e As AppointmentFormEventArgs)


        Try

            Dim apt As Appointment

            If e.Appointment Is Nothing Then
                ' When the event carries no appointment, a Normal appointment is created that
                ' starts now and lasts the configured default duration.
                apt = SchedulerStorage1.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal,
                                                          DateAndTime.Now,
                                                          DateAndTime.DateAdd(DateInterval.Minute, My.MyApplication.MPS.AppointmentDefaultDuration, Now))

            Else

                'first check if the calendar is read only

                If presenter.PractitionerIsReadonly(DirectCast(e.Appointment.ResourceId, Integer)) Then
                    ' The practitioner's calendar is read only, so the user is told and the form
                    ' is cancelled.
                    XtraMessageBox.Show("Calendar is Read only. Cannot be edited", "Cannot proceed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Handled = True
                    Exit Sub
                End If


                apt = e.Appointment

                ' Stores the appointment's referral in _initialAppointmentReferral, or Nothing
                ' when none is set. Despite its GUID name, the custom field holds a Referral
                ' object, as the cast shows.
                If IsNothing(apt.CustomFields.Item("AppointmentReferralGUID")) Then
                    'WE DO NOT MANIPULATE THE REFERRAL UNLESS THE ACTUAL REFERRAL IS REQUIRED
                    _initialAppointmentReferral = Nothing
                Else
                    _initialAppointmentReferral = CType(apt.CustomFields.Item("AppointmentReferralGUID"), Referral)
                End If

            End If

            If SchedulerStorage1.Appointments.IsNewAppointment(apt) Then

                ' New appointments take the user's current location as their label and the default
                ' duration, which replaces the end the scheduler proposed while keeping its start.
                apt.LabelKey = My.MyApplication.MPS.UserCurrentLocation
                apt.Duration = TimeSpan.FromMinutes(My.MyApplication.MPS.AppointmentDefaultDuration)

                Me.AppointmentGUID = Guid.Empty

            Else

                ' Existing appointments take their GUID from the persisted record found by
                ' GetAppointment; when no record is found, AppointmentGUID is cleared.
                Dim curAppointment = GetAppointment(apt)
                If Not IsNothing(curAppointment) Then Me.AppointmentGUID = curAppointment.AppointmentGUID Else Me.AppointmentGUID = Nothing

            End If

            'When we return to the appointment book if we have pressed the cancel button
            'then the recurrence form does not automatically open for Recurring appointments
            'Hence we need to do the below for the recurrence form to open up when required

            Me.openRecurrenceForm = (apt.IsRecurring AndAlso apt.Type = DevExpress.XtraScheduler.AppointmentType.Pattern)

            ' Shows the form. openRecurrenceForm is True only for the pattern appointment of a
            ' recurring series, so the recurrence editor opens for it again.
            Call Create_EditAppointmentsExtracted(e, apt)

            'If we are creating a Recurring Appointment then the base appointment should not be selected
            'by right clicking and showing the edit dialogue of the recurrence appointments
            If apt.Type = DevExpress.XtraScheduler.AppointmentType.Pattern And schAppointments.SelectedAppointments.Contains(apt) Then
                ' Deselects the series pattern after editing so it does not stay selected in the
                ' view.
                schAppointments.SelectedAppointments.Remove(apt)
            End If

        Catch ex As System.InvalidCastException
            ' A failed cast, such as a ResourceId that is not an Integer in the read-only check,
            ' cancels the form without any message.
            e.Handled = True

        Catch ex As Exception

            ' Any other failure is shown to the user, and the form is still cancelled.
            XtraMessageBox.Show(String.Format("Error showing Appointment Form{0}{0}{1}", vbCrLf, ex.Message), "Jallevio Allied Error", MessageBoxButtons.OK)
            e.Handled = True

        End Try

    End Sub


    ''' <summary>
    ''' Shows the grid edit form and applies its result. It depends on fields set elsewhere: Client
    ''' and _createdRemotely for a client chosen outside the book, and _newApptTimesAreKnown with
    ''' the _newAppt values for preset times. It finishes with Client cleared and e.Handled True.
    ''' </summary>
    Private Sub Create_EditAppointmentsExtracted(ByRef e As AppointmentFormEventArgs, apt As Appointment)

        ' When the appointment was not started remotely, any leftover Client is discarded and
        ' replaced by the appointment's own Client custom field, if it has one; a remote start
        ' keeps the Client already set.
        If Not _createdRemotely Then Client = Nothing

        If Not _createdRemotely AndAlso Not IsNothing(e.Appointment.CustomFields.Item("Client")) Then
            Client = CType(e.Appointment.CustomFields.Item("Client"), Client)
        End If

        ' Repeats the referral capture from e.Appointment, which is the same object as apt
        ' whenever the event supplied an appointment.
        If IsNothing(e.Appointment.CustomFields.Item("AppointmentReferralGUID")) Then
            'WE DO NOT MANIPULATE THE REFERRAL UNLESS THE ACTUAL REFERRAL IS REQUIRED
            _initialAppointmentReferral = Nothing
        Else
            _initialAppointmentReferral = CType(e.Appointment.CustomFields.Item("AppointmentReferralGUID"), Referral)
        End If

        'IF WE ARE CREATING A NEW APPOINTMENT FROM THE CLIENT FILE

        If Not client Is Nothing Then
            ' The AppointmentChanging handler is detached while the Client field is written, so
            ' this assignment made in code does not run it, and is then reattached.
            RemoveHandler SchedulerStorage1.AppointmentChanging, AddressOf SchedulerStorage1_AppointmentChanging
            apt.CustomFields.Item("Client") = client

            AddHandler SchedulerStorage1.AppointmentChanging, AddressOf SchedulerStorage1_AppointmentChanging
        End If

        ' Preset times are a one-shot override: start, end, location label and practitioner are
        ' copied in and the flag is cleared, so the next form opened uses normal values.
        If _newApptTimesAreKnown Then
            apt.Start = _newApptStart
            apt.End = _newApptEnd
            apt.LabelKey = _newApptLocation
            apt.ResourceId = _newApptPractitioner
            _newApptTimesAreKnown = False
        End If


        If Not IsNothing(Appointments) Then
            ' The form gets the unit of work of the loaded Appointments collection, so its edits
            ' are made in the same session the book reads from; the cast requires that session to
            ' be a UOWBPA.
            presenter.UowAppts = CType(Appointments.Session, UOWBPA)
        End If


        Dim frm As New AppointmentEditView_Grid(Me, apt, Me.openRecurrenceForm, presenter.UowAppts)

        ' Stores the modal result in the event so the scheduler can see whether the edit was
        ' accepted.
        e.DialogResult = frm.ShowDialog()

        If e.DialogResult = DialogResult.OK Then

            ' An accepted edit that marks an appointment cancelled while it is linked to a quote
            ' unlinks it, passing the quote status chosen on the form.
            If frm.chkAppointmentCancelled.Checked AndAlso Me.IsAppointmentLinkedToQuote(frm.GetAppointment(apt)) Then

                Me.UnLinkQuote(frm.GetAppointment(apt), frm.QuoteStatus)

            End If

            ' Reloads the appointment book when the form added a client, so the new client's data
            ' appears.
            If frm.ClientAdded Then
                Call ManualUpdateAppointments(False)
            End If

        End If

        Client = Nothing
        ' Handled stays True whatever the dialog result, because the form has already done the
        ' editing and the scheduler must not open its own.
        e.Handled = True
        frm.Dispose()


    End Sub


    ''' <summary>
    ''' A counter that cannot go negative; a value such as -3 is stored as 0.
    ''' </summary>
    Public Property ExportCount() As Integer
        Get
            Return _exportCount
        End Get
        Set(ByVal value As Integer)
            If value < 0 Then value = 0
            _exportCount = value
        End Set
    End Property

    Public Sub CalendarsUpdated() Implements IPractitionerSchedule.CalendarsUpdated
        ' Colours and visibility are refreshed before the work hours are recalculated.
        Call SetVisibleCalendars_UpdateColourPrefs()
        Call SetWorkHours()
    End Sub


    ''' <summary>
    ''' Adjusts Colour preference of checklist box to match preference as set up in locations which calendars are visible in the selected calendar view.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetVisibleCalendars_UpdateColourPrefs()

        'Make the selected calendars visible
        If Practitioners IsNot Nothing Then
            ' Walks the practitioner records by position, relying on record i, checked list item i
            ' and scheduler resource i all being the same practitioner.
            Dim practitionerView As XPView = Practitioners
            Dim index As Integer = 0
            For Each practitioner As ViewRecord In practitionerView

                ' When all practitioners are listed, calendars whose ShowCalendar is False are
                ' unchecked. Nothing is ever checked here, so this step can only hide calendars.
                If Not My.MyApplication.MPS.ShowAvailablePractitionersOnly Then
                    If Not DirectCast(practitioner.Item("ShowCalendar"), Boolean) Then
                        ResourcesCheckedListBoxControl1.Items(index).CheckState = CheckState.Unchecked
                    End If
                End If

                ' CalendarBackColour holds a packed ARGB Integer, which Color.FromArgb turns into
                ' the resource colour.
                SchedulerStorage1.Resources(index).SetColor(Color.FromArgb(CType(practitionerView(index).Item("CalendarBackColour"), Integer)))
                index += 1
            Next
            ' One refresh after the loop repaints all the colour changes together.
            schAppointments.Refresh()
        End If

    End Sub


    Public ReadOnly Property UserID() As Integer Implements IAppointmentBook.UserID, IPractitionerSchedule.UserID, IAppointmentsReminders.UserID
        Get
            ' Reads the user ID from the open form named MainForm, so this requires that form to
            ' be open.
            Dim p = CType(My.Application.OpenForms.Item("MainForm"), MainForm)
            Return p.UserID
        End Get
    End Property

    ''' <summary>
    ''' Saves a calendar's visibility when its checkbox changes. e.Index is a position in the list
    ''' and is mapped to the scheduler resource at the same position, whose Id is the practitioner's
    ''' Integer ID.
    ''' </summary>
    Private Sub CalendarListCheckedListBoxControl_ItemCheck(sender As Object, e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs)

        Me.Cursor = Cursors.WaitCursor

        Dim index As Integer = CInt(SchedulerStorage1.Resources(e.Index).Id)

        Dim show As Boolean
        ' Only Checked counts as shown; Unchecked and Indeterminate both save False.
        If e.State = CheckState.Checked Then
            show = True
        Else
            show = False
        End If

        presenter.SavePractitioner(index, show)

        ' The calendar buttons are rebuilt after saving, while the wait cursor is still showing.
        ResetCalendarButtons()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the scheduler only when at least one filtered resource is visible; otherwise
    ''' LabelControl1 is brought to the front in its place.
    ''' </summary>
    Private Sub SchedularVisibilityManager()

        ' The FilterResource handler is detached while the filtered resources are read, so this
        ' check does not run it, and is reattached at the end.
        RemoveHandler SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource

        Dim myResources As ResourceBaseCollection = schAppointments.ActiveView.GetFilteredResources()

        Dim bVisible As Boolean = False
        ' Stops at the first visible resource; an empty collection leaves bVisible False and hides
        ' the scheduler.
        For Each Res In myResources
            If Res.Visible = True Then
                bVisible = True
                Exit For
            End If
        Next Res

        If bVisible = False Then
            schAppointments.Visible = False
            Me.LabelControl1.BringToFront()
        Else
            schAppointments.Visible = True
            Me.LabelControl1.SendToBack()
        End If
        AddHandler SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource
    End Sub


    ''' <summary>
    ''' Registers the custom fields that the handlers in this class read by name from CustomFields;
    ''' each pair maps a custom field name to a data member name. BeginUpdate and EndUpdate apply
    ''' the additions as one batch.
    ''' </summary>
    Private Sub AddCustomFieldsMapping()
        SchedulerStorage1.BeginUpdate()

        Dim cfm As AppointmentCustomFieldMapping

        ' Client is mapped to the member "Client!" as an Object value, so CustomFields("Client")
        ' yields a Client object that the handlers cast directly. ItemGUID and
        ' AppointmentReferralGUID below use the same form, the latter being read back as a
        ' Referral.
        cfm = New AppointmentCustomFieldMapping("Client", "Client!", FieldValueType.Object)
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentEmailReminder", "AppointmentEmailReminder")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentPhoneReminder", "AppointmentPhoneReminder")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentConfirmationLetter", "AppointmentConfirmationLetter")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentSMSReminder", "AppointmentSMSReminder")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentConfirmationLetterSent", "AppointmentConfirmationLetterSent")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)


        cfm = New AppointmentCustomFieldMapping("AppointmentConfirmationLetterDate", "AppointmentConfirmationLetterDate")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentCreated", "AppointmentCreated")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentCreatedBy", "AppointmentCreatedBy")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("ReminderSent", "ReminderSent")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("ClientHasArrived", "ClientHasArrived")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentCancelled", "AppointmentCancelled")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentNotes", "AppointmentNotes")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("ItemGUID", "AppointmentItemGUID!", FieldValueType.Object)
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentSMSReminderSent", "AppointmentSMSReminderSent")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentEmailReminderSent", "AppointmentEmailReminderSent")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentPhoneReminderSent", "AppointmentPhoneReminderSent")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)
        cfm = New AppointmentCustomFieldMapping("AppointmentTypeID", "AppointmentTypeID")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("CancellationReasonGUID", "CancellationReasonGUID")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentReferralGUID", "AppointmentReferralGUID!", FieldValueType.Object)
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("OutlookEntryID", "OutlookEntryID")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        cfm = New AppointmentCustomFieldMapping("AppointmentGLGUID", "AppointmentGLGUID")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        'TFS 6189 Invoice Appt: issue, add a flag for this purpose
        cfm = New AppointmentCustomFieldMapping("AppointmentInvoiced", "AppointmentInvoiced")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        'TFS 6133-Code to check if a Practitioer has access to the Selected Calendar
        cfm = New AppointmentCustomFieldMapping("CanEditAppt", "CanEditAppt")
        ' CanEditAppt is read by the deletion handler to decide whether a Bp_Allied_Health
        ' appointment may be removed.
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)

        'TFS 6174 : Appointment Reminder Notification Centre v2
        cfm = New AppointmentCustomFieldMapping("AppointmentReminder", "AppointmentReminder")
        SchedulerStorage1.Appointments.CustomFieldMappings.Add(cfm)


        SchedulerStorage1.EndUpdate()
    End Sub

    Private Sub schAppointments_InitAppointmentDisplayText(sender As Object, e As AppointmentDisplayTextEventArgs) Handles schAppointments.InitAppointmentDisplayText

        ' Disposed appointments are skipped so nothing is read from them.
        If e.ViewInfo.Appointment.IsDisposed Then Exit Sub

        ' Meetings with notes show those notes as their text; a Meeting whose notes read "Staff
        ' training" displays that instead of its subject.
        If Not String.IsNullOrEmpty(e.Appointment.CustomFields.Item("AppointmentNotes").ToString) AndAlso CInt(e.Appointment.CustomFields.Item("AppointmentTypeID")) = AppointmentType.Meeting Then

            e.Text = e.Appointment.CustomFields.Item("AppointmentNotes").ToString

        Else

            ' When the user cannot view all clients, a Bp_Allied_Health appointment whose client
            ' fails PermissionsManager.CanAccessClient shows a placeholder with an empty
            ' description, and GetCustomDescription is never called.
            If ViewAllClients = False Then

                'Need to check permissions
                If (e.Appointment.CustomFields.Item("AppointmentTypeID").Equals(CInt(AppointmentType.Bp_Allied_Health))) Then
                    If Not IsNothing(e.Appointment.CustomFields) Then
                        If Not PermissionsManager.CanAccessClient(CType(e.Appointment.GetSourceObject(SchedulerStorage1), Appointments).Client.ClientGUID) Then
                            e.Text = "Client Name Hidden"
                            e.Description = String.Empty
                            Exit Sub 'no permission
                        End If
                    End If
                End If

            End If

        End If

        ' Every other case, including meetings, gets its description from GetCustomDescription.
        e.Description = GetCustomDescription(e.Appointment)

    End Sub

    ''' <summary>
    ''' Builds a multi-line description from the appointment's status and client data. IsTooltip
    ''' True includes the phone numbers even when the cell setting is off. Each optional section
    ''' joins earlier text with a new line and has its own Try, so a failing section is reported
    ''' through RayGun while the rest still appear.
    ''' </summary>
    Private Function GetCustomDescription(ByVal apt As Appointment, Optional ByVal IsTooltip As Boolean = False) As String
        'Parameter indicates if this is called by Cell or tooltip so that if user setting is disabled then same code can be used to extract required Ref information.

        Dim returnDescription As New StringBuilder

        Dim thisClient As Client = Nothing


        Try
            If Not IsNothing(apt.CustomFields) Then

                'Get the instance of Appointments
                Appointment = CType(apt.GetSourceObject(SchedulerStorage1), Appointments)

                ' Without a persisted record there is nothing to describe, so an empty string is
                ' returned.
                If IsNothing(Appointment) Then Return ""

                'Get the instance of Client
                thisClient = CType(apt.CustomFields.Item("Client"), Client)

                ' A cancelled appointment starts with the word Cancelled. Otherwise, a
                ' Bp_Allied_Health appointment gets phone numbers when the cell setting is on or
                ' the caller is a tooltip.
                If CBool(apt.CustomFields.Item("AppointmentCancelled")) Then

                    returnDescription.Append("Cancelled")

                ElseIf Me._showClientPhonesInApptBook = True Or IsTooltip = True Then
                    If Appointment.AppointmentTypeID = AppointmentType.Bp_Allied_Health Then
                        returnDescription.Append(presenter.GetPhoneNos(thisClient, IsTooltip))
                    End If
                    'TFS 6123 : Appointment Reminder Notification Centre v2
                End If
                ' The exact match against "Cancelled" keeps referral details off cancelled
                ' appointments.
                If Appointment.AppointmentTypeID = AppointmentType.Bp_Allied_Health AndAlso returnDescription.ToString <> "Cancelled" Then

                    If My.MyApplication.MPS.ShowReferralCount = True Then

                        If Not IsNothing(apt.CustomFields("AppointmentReferralGUID")) Then
                            Dim objguid As Guid = Nothing
                            ' A referral value equal to an empty Guid is treated as no referral.
                            If Not objguid.Equals(apt.CustomFields("AppointmentReferralGUID")) Then

                                Try

                                    ' ReferralInfo combines the referral with this appointment's
                                    ' GUID to produce the text appended after a space; if it
                                    ' fails, the failure is reported and the referral part is left
                                    ' out.
                                    Dim RefInfo As New ReferralInfo(CType(apt.CustomFields("AppointmentReferralGUID"), Referral), Appointment.AppointmentGUID)
                                    returnDescription.AppendFormat(" {0}", RefInfo.ReferralInfoString)

                                Catch ex As Exception
                                    My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                                End Try
                            End If
                        End If
                    End If
                End If

                If _showApptNotesInApptBook Then
                    Try
                        ' Notes start the text when nothing comes before them and otherwise follow
                        ' on a new line; a cancelled appointment with notes "Late" gives
                        ' "Cancelled", a line break, then "Late".
                        If returnDescription.Length = 0 Then
                            returnDescription.Append(apt.CustomFields.Item("AppointmentNotes").ToString)
                        Else
                            returnDescription.AppendFormat("{0}{1}", vbNewLine, apt.CustomFields.Item("AppointmentNotes").ToString)
                        End If
                    Catch ex As Exception
                        My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                    End Try
                End If

                'Dont show Red Flag if we are not Jallevio Allied Health
                'TFS 5859 : BPA//Progress Notes: When viewing Notes from the Appointment Screen, only users with correct access permissions should be able to view the notes

                If Appointment.AppointmentTypeID = AppointmentType.Bp_Allied_Health AndAlso presenter.ClientHasRedFlag(thisClient) Then
                    ' Red flag notes are marked with a leading "**" for Bp_Allied_Health clients
                    ' that presenter.ClientHasRedFlag reports as flagged.
                    Try
                        If returnDescription.Length = 0 Then
                            returnDescription.AppendFormat("**{0}", presenter.GetClientRedFlagNote(thisClient))
                        Else
                            returnDescription.AppendFormat("{0}**{1}", vbNewLine, presenter.GetClientRedFlagNote(thisClient))
                        End If
                    Catch ex As Exception
                        My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                    End Try
                End If


                'Only for Jallevio allied health
                If Appointment.AppointmentTypeID = AppointmentType.Bp_Allied_Health AndAlso _showOutstandingBalance Then
                    Try

                        'We need the ClientGUID for the cache in total client balance
                        Dim gu = thisClient.ClientGUID

                        ' The ClientGUID keys the presenter's cached balance lookups. The amount
                        ' uses the "c" currency format of the current culture, placed after
                        ' "Balance Owing: ".
                        If presenter.ClientHasOutstandingBalance(gu) = True Then
                            If returnDescription.Length = 0 Then
                                returnDescription.AppendFormat("Balance Owing: {0}", Format(presenter.GetOutstandingBalance(gu), "c"))
                            Else
                                returnDescription.AppendFormat("{0}Balance Owing: {1}", vbNewLine, Format(presenter.GetOutstandingBalance(gu), "c"))
                            End If
                        End If
                    Catch ex As Exception
                        My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                    End Try
                End If


            End If

        Catch ex As Exception
            ' Any failure outside the sections, such as a source object of another type, is
            ' reported, and whatever text was built so far is returned.
            My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
        End Try


        Return returnDescription.ToString

    End Function

End Class

End Namespace
