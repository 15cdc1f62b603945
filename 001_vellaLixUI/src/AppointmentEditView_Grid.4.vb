' Drives the appointment editing form through the IAppointmentEdit interface: lookups are bound to
' data from the presenter, and choosing a client or meeting sets ClientGUID and then refreshes
' referrals, the red-flag and balance icons, the default consultation type and the practitioner
' check. SetEditable is the central rule, called after every state change, that enables or
' disables controls from the cancellation tick, the past-date setting, the appointment type (1
' client, 2 meeting, 3 non-billable) and whether the appointment is new. Referral counters kept in
' fields feed the remaining-visits display, and the read-only properties expose practice settings
' to the presenter.
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Utils

Namespace vellaLix.UI
Partial Public Class AppointmentEditView_Grid
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.IAppointmentEdit


    ''' <summary>
    ''' Binds the practitioner combo to the view returned by the presenter, storing
    ''' CalendarVisibilityPractitionerID as the value and showing the practitioner's full name.
    ''' </summary>
    Public Sub GetPractitioners()
        Dim dpPractitioners As DevExpress.Xpo.XPView
        dpPractitioners = presenter.GetPractitioners
        With cboPractitioner.Properties
            .ValueMember = "CalendarVisibilityPractitionerID"
            .DisplayMember = "CalendarPractitionerFullName"
            .DataSource = dpPractitioners
            .ShowHeader = False
        End With
    End Sub

    ''' <summary>
    ''' Reports the logged-in user's ID from the application-wide current user so the presenter can
    ''' read it through the interface.
    ''' </summary>
    Public ReadOnly Property UserID As Integer Implements IAppointmentEdit.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    ''' <summary>
    ''' Shared by the client and meeting combos, and skipped entirely while IsUpdateSuspended is
    ''' set. ClientGUID is assigned first, before the argumentless presenter.GetClient call and
    ''' before the steps that test it.
    ''' </summary>
    Private Sub cboClients_EditValueChanged(sender As Object, e As EventArgs) Handles cboClients.EditValueChanged, cboMeetings.EditValueChanged
        If Not IsUpdateSuspended Then
            ' The type radio group picks where the GUID comes from: 1 the client combo, 2 the
            ' meeting combo, 3 a fixed GUID constant; any other value leaves ClientGUID unchanged.
            ' CType of a Nothing EditValue to Guid gives Guid.Empty.
            Select Case CInt(rgrpApptType.EditValue)
                Case 1 ' client appt
                    ClientGUID = CType(cboClients.EditValue, Guid)
                Case 2 ' Meeting
                    ClientGUID = CType(cboMeetings.EditValue, Guid)
                Case 3 ' non-billable
                    ClientGUID = New System.Guid("11111111-1111-1111-1111-111111111111")
                Case Else
            End Select

            presenter.GetClient()

            ' Referrals load only for a real GUID, so clearing the combo (Guid.Empty) skips this
            ' step.
            If Not IsNothing(ClientGUID) AndAlso Not ClientGUID = Guid.Empty Then
                GetClientReferrals()
            End If

            SetEditable()

            ' This can overwrite ClientGUID again, from the row selected in the client combo.
            SetRedFlagAndBalance()

            GetDefaultConsultationType()

            CheckPractitioner()
        End If
    End Sub

    ''' <summary>
    ''' Defaults to Guid.Empty until a selection or a new client sets it.
    ''' </summary>
    Friend Property ClientGUID As Guid Implements IAppointmentEdit.ClientGUID

    ''' <summary>
    ''' Switches the whole editing set on or off together. The cancelled checkbox also needs an
    ''' existing appointment, so on a new appointment it stays disabled even when Enable is True.
    ''' </summary>
    Private Sub EnableControls(Enable As Boolean)
        btnOK.Enabled = Enable
        grdConsultationType.Enabled = Enable
        ddReferral.Enabled = Enable
        btnRecurrence.Enabled = Enable
        timeStart.Enabled = Enable
        timeEnd.Enabled = Enable
        dtStart.Enabled = Enable
        dtEnd.Enabled = Enable
        edStatus.Enabled = Enable
        txtAppointmentNotes.Enabled = Enable
        lcgReminders.Enabled = Enable
        txtReferralsRemaining.Enabled = Enable
        lciReferralThisYear.Control.Enabled = Enable
        chkAppointmentCancelled.Enabled = Enable And Not presenter.IsNewAppointment
        cboCancellationReason.Enabled = Enable
        btnNewClient.Enabled = Enable
        chkClientHasArrived.Enabled = Enable
        cboPractitioner.Enabled = Enable
        edLabel.Enabled = Enable
        chkReminder.Enabled = Enable
        ddReminder.Enabled = Enable
        checkAllDay.Enabled = Enable
    End Sub

    ''' <summary>
    ''' Works only when a client is chosen. It applies the presenter's default consultation type
    ''' and, unless the appointment is all-day, sets the end time to the start plus that item's
    ''' DefaultConsultationDuration. Example: start 9:00 with 45 gives end 9:45. With no selected
    ''' row or a null duration it falls back to the practice's AppointmentDefaultDuration.
    ''' </summary>
    Private Sub GetDefaultConsultationType()
        If ClientGUID <> Guid.Empty Then
            grdConsultationType.EditValue = Nothing
            If grdConsultationType.EditValue Is Nothing Or CType(grdConsultationType.EditValue, Guid) = Guid.Empty Then

                grdConsultationType.EditValue = presenter.DefaultConsultationTypeGUID
                If Not presenter.AllDay Then
                    If Not IsNothing(grdConsultationType.GetSelectedDataRow) AndAlso Not IsDBNull(CType(grdConsultationType.GetSelectedDataRow, DataViewRecord)("DefaultConsultationDuration")) Then
                        Dim i As Integer
                        i = CType(CType(grdConsultationType.GetSelectedDataRow, DataViewRecord)("DefaultConsultationDuration"), Integer)
                        timeEnd.Time = DateAdd(DateInterval.Minute, i, timeStart.Time)
                    Else
                        timeEnd.Time = DateAdd(DateInterval.Minute, My.MyApplication.MPS.AppointmentDefaultDuration, timeStart.Time)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works from the row selected in the client combo, not from ClientGUID, so nothing changes
    ''' when no row is selected. Otherwise it resyncs ClientGUID, has the parent form load that
    ''' client, and toggles the red-flag and outstanding-balance layout items.
    ''' </summary>
    Private Sub SetRedFlagAndBalance()
        Dim dr As Data.UserVisibleClientList
        dr = CType(cboClients.GetSelectedDataRow, Data.UserVisibleClientList)
        If Not dr Is Nothing Then
            ClientGUID = dr.ClientGUID
            _ParentForm.GetClient(ClientGUID)

            ' RedFlag may be null and counts as not flagged; null notes give an empty tooltip.
            If Not IsNothing(dr.RedFlag) AndAlso dr.RedFlag Then
                LayoutControlItem5.Visibility = LayoutVisibility.Always
                If IsNothing(dr.RedFlagNotes) Then
                    picRedFlag.ToolTip = ""
                Else
                    picRedFlag.ToolTip = dr.RedFlagNotes
                End If
            Else
                LayoutControlItem5.Visibility = LayoutVisibility.Never
                picRedFlag.ToolTip = ""
            End If

            If _ParentForm.ClientHasOutstandingBalance(ClientGUID) Then
                LayoutControlItem6.Visibility = LayoutVisibility.Always
                ' The "c" format uses the current culture's currency, e.g. 125.5 shows as $125.50
                ' under en-US.
                picOutstandingBal.ToolTip = Format(_ParentForm.ClientOutstandingBalance(ClientGUID), "c")
            Else
                LayoutControlItem6.Visibility = LayoutVisibility.Never
                picOutstandingBal.ToolTip = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the new-client dialog returns OK, the client list is reloaded before EditValue is set,
    ''' so the new GUID is present in the data source. Setting EditValue raises the combo's
    ''' EditValueChanged, which runs the selection chain. The cursor is restored in Finally even if
    ''' the reload throws.
    ''' </summary>
    Private Sub btnNewClient_Click(sender As Object, e As EventArgs) Handles btnNewClient.Click
        Dim oCursor As Cursor
        Dim frmC As ClientNew
        frmC = New ClientNew
        If frmC.ShowDialog = DialogResult.OK Then
            oCursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                ClientGUID = frmC.ClientGUID
                cboClients.Properties.DataSource = presenter.GetClients
                cboClients.EditValue = ClientGUID
                ClientAdded = True
            Finally
                Cursor.Current = oCursor
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The bound collection is kept in dpConsultationItems, and ItemGUID is the value that
    ''' GetDefaultConsultationType assigns as the default.
    ''' </summary>
    Public Sub GetConsultationItems()
        dpConsultationItems = AppointmentEditPresenter.GetConsultationItems
        With grdConsultationType.Properties
            .DataSource = dpConsultationItems
            .ValueMember = "ItemGUID"
            .DisplayMember = "ItemDescription"
        End With
    End Sub

    ''' <summary>
    ''' Binds cancellation reasons by CancellationReasonGUID, showing the CancellationReason_ text
    ''' without a header.
    ''' </summary>
    Public Sub GetCancellationReasons()
        Dim CasualReasons As XPCollection(Of Data.CancellationReason)
        CasualReasons = presenter.GetCancellationReasons

        With cboCancellationReason.Properties
            .DataSource = CasualReasons
            .ValueMember = "CancellationReasonGUID"
            .DisplayMember = "CancellationReason_"
            .ShowHeader = False
        End With
    End Sub

    ''' <summary>
    ''' Mirror of HideNonCasualItems: the appointment-type group comes back, the casual notes group
    ''' hides, and the client-only controls are re-enabled. The cancelled checkbox is again limited
    ''' to existing appointments.
    ''' </summary>
    Public Sub ShowNonCasualItems()
        lcgAppointmentType.Visibility = LayoutVisibility.Always
        lcgNotesForCasualType.Visibility = LayoutVisibility.Never
        txtAppointmentNotes.Enabled = True
        lcgReminders.Enabled = True
        ddReferral.Enabled = True
        txtReferralsRemaining.Enabled = True
        lciReferralThisYear.Control.Enabled = True
        chkAppointmentCancelled.Enabled = Not presenter.IsNewAppointment
        cboCancellationReason.Enabled = True
        btnNewClient.Enabled = True
        chkClientHasArrived.Enabled = True
    End Sub

    ''' <summary>
    ''' Used for non-billable (type 3) appointments: it swaps in the casual notes group and disables
    ''' every client and referral control.
    ''' </summary>
    Public Sub HideNonCasualItems()
        lcgAppointmentType.Visibility = LayoutVisibility.Never
        lcgNotesForCasualType.Visibility = LayoutVisibility.Always
        txtAppointmentNotes.Enabled = False
        lcgReminders.Enabled = False
        ddReferral.Enabled = False
        txtReferralsRemaining.Enabled = False
        lciReferralThisYear.Control.Enabled = False
        chkAppointmentCancelled.Enabled = False
        cboCancellationReason.Enabled = False
        btnNewClient.Enabled = False
        chkClientHasArrived.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-applies the editing rules whenever the appointment type changes.
    ''' </summary>
    Private Sub rgrpApptType_EditValueChanged(sender As Object, e As EventArgs)
        SetEditable()
    End Sub

    ''' <summary>
    ''' Only the time-of-day part of the configured work-hours end is returned; WorkHoursStartTime
    ''' does the same for the start.
    ''' </summary>
    Public ReadOnly Property WorkHoursEndTime As TimeSpan Implements IAppointmentEdit.WorkHoursEndTime
        Get
            Return My.MyApplication.MPS.WorkHoursEnd.TimeOfDay
        End Get
    End Property

    Public ReadOnly Property WorkHoursStartTime As TimeSpan Implements IAppointmentEdit.WorkHoursStartTime
        Get
            Return My.MyApplication.MPS.WorkHoursStart.TimeOfDay
        End Get
    End Property

    ''' <summary>
    ''' Clears DisableClose so that pressing Cancel lets the form close.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DisableClose = False
    End Sub

    ''' <summary>
    ''' Ticking the box on a client appointment (type 1) checks for an invoice first and then for a
    ''' linked quote. Declining at either prompt unticks the box and re-enables Cancel. While a
    ''' cancellation is accepted, btnCancel stays disabled.
    ''' </summary>
    Private Sub chkAppointmentCancelled_CheckedChanged(sender As Object, e As EventArgs)
        Dim dlg As DialogResult
        If chkAppointmentCancelled.Checked Then
            If presenter.AppointmentTypeID = 1 AndAlso _ParentForm.IsAppointmentInvoiced(GetAppointment(_apt)) Then
                dlg = XtraMessageBox.Show("Invoice has been created for this Appointment. It cancels the appointment, but not invoice." + Environment.NewLine + "  Do you want to continue?", "Invoice exists", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dlg = Windows.Forms.DialogResult.Yes Then
                    btnCancel.Enabled = False
                    SetEditable()
                Else
                    chkAppointmentCancelled.Checked = False
                    btnCancel.Enabled = True
                End If
            ElseIf presenter.AppointmentTypeID = 1 AndAlso _ParentForm.IsAppointmentLinkedToQuote(GetAppointment(_apt)) Then
                ' The three buttons are relabelled in args_Showing: Yes (Accepted) sets
                ' _quoteStatus to 7, No (Void) sets it to 5, and Cancel reverts the tick.
                Dim args As New XtraMessageBoxArgs(Nothing, Me, "This is linked to quote, this will unlink the quote from the Appointment. Do you what to leave this quote as Accepted or Void it?", "Quote Linked", New DialogResult() {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}, SystemIcons.Question, 0, DefaultBoolean.Default, MessageBeepSound.Default)
                AddHandler args.Showing, AddressOf args_Showing

                dlg = XtraMessageBox.Show(args)
                Select Case dlg
                    Case DialogResult.Yes
                        btnCancel.Enabled = False
                        SetEditable()
                        _quoteStatus = 7
                        RemoveHandler args.Showing, AddressOf args_Showing
                    Case DialogResult.No
                        btnCancel.Enabled = False
                        SetEditable()
                        _quoteStatus = 5
                        RemoveHandler args.Showing, AddressOf args_Showing
                    Case Else
                        chkAppointmentCancelled.Checked = False
                        btnCancel.Enabled = True
                End Select

            Else
                ' With no invoice or quote involved, the cancellation is accepted without a
                ' prompt.
                btnCancel.Enabled = True
                SetEditable()

            End If
        Else
            btnCancel.Enabled = True
            SetEditable()

        End If
    End Sub

    ''' <summary>
    ''' Relabels the message box buttons, indexing them by the DialogResult each one returns.
    ''' </summary>
    Private Sub args_Showing(sender As Object, e As XtraMessageShowingArgs)
        e.Buttons(System.Windows.Forms.DialogResult.Yes).Text = "Accepted"
        e.Buttons(System.Windows.Forms.DialogResult.No).Text = "Void"
        e.Buttons(System.Windows.Forms.DialogResult.Cancel).Text = "Cancel"
    End Sub

    Private Sub SetEditable()
        'test if the appointment was cancelled and change the read only state
        'test if the appointment was already done and set read only state
        'create a variable to store cancelled state
        'create a variable to store previously done state
        Dim _true As Boolean = True

        ' Every exit path calls EndUpdate, including both early Exit Sub branches, so each
        ' BeginUpdate is matched.
        LayoutControl1.BeginUpdate()

        Dim cancelled As Boolean = chkAppointmentCancelled.Checked
        ' A past appointment counts as locked only when the practice setting disallows post-dated
        ' appointments.
        Dim appointment_done As Boolean = ApptInPast()
        Dim allow_postdated As Boolean = My.MyApplication.MPS.AllowPostDatedAppointments

        With LayoutControl1
            ' Every direct child of the layout control except the listed ones gets the same
            ' enabled state, so the buttons, creation details, recurrence and notes keep their own
            ' state.
            For Each ctl As Control In .Controls
                If Not ctl Is btnCancel _
                    And Not ctl Is chkAppointmentCancelled _
                    And Not ctl Is btnOK _
                    And Not ctl Is dteAppointmentCreated _
                    And Not ctl Is cboAppointmentCreatedBy _
                    And Not ctl Is btnRecurrence _
                    And Not ctl Is txtAppointmentNotes Then
                    ' And binds tighter than Or, so this reads cancelled Or (appointment_done And
                    ' Not allow_postdated). Cancelled disables; past with post-dating off
                    ' disables; past with post-dating on stays enabled.
                    ctl.Enabled = Not (cancelled Or appointment_done And Not allow_postdated)
                End If
            Next

            ' A cancellation takes priority: the title shows past or cancelled, the referral is
            ' cleared, only the reason stays enabled, and the type-specific step is skipped.
            If cancelled Then
                If cancelled = _true Then
                    If appointment_done And Not allow_postdated Then
                        .Text = "Read Only - Appointment occurred in the past"
                    Else
                        .Text = "Appointment Cancelled"
                    End If
                    ddReferral.EditValue = Nothing
                    btnRecurrence.Enabled = False
                    cboCancellationReason.Enabled = True
                    LayoutControl1.EndUpdate()
                    Exit Sub
                End If
            Else
                ' A past, uncancelled appointment with post-dating off is read-only. The referral
                ' is cleared and the type-specific step is skipped.
                If appointment_done And Not allow_postdated Then
                    .Text = "Read Only - Appointment occurred in the past"
                    ddReferral.EditValue = Nothing
                    LayoutControl1.EndUpdate()
                    Exit Sub
                Else
                    ' On an editable, uncancelled appointment, any earlier cancellation reason is
                    ' cleared.
                    .Text = "Edit Appointment"
                    cboCancellationReason.Enabled = False
                    cboCancellationReason.EditValue = Nothing
                End If
            End If

            ' Type-specific rules. Client (1): the meeting and recurrence are removed, and an
            ' inactive client, or a closed case in case-load practices, disables everything with
            ' an error on the client combo. Meeting (2): the client is cleared, client-only
            ' controls are disabled and recurrence is allowed. Non-billable (3): all lookups are
            ' cleared and focus moves to the casual notes.
            Select Case CInt(rgrpApptType.EditValue)
                Case 1 ' client appt
                    ShowNonCasualItems()
                    EnableControls(True)

                    cboMeetings.Enabled = False
                    btnRecurrence.Enabled = False
                    cboMeetings.EditValue = Nothing
                    presenter.RemoveRecurrence()
                    ' The error text is reset first so an earlier client's message does not
                    ' linger.
                    cboClients.ErrorText = ""
                    If Not IsNothing(cboClients.EditValue) AndAlso presenter.Deceased Then
                        EnableControls(False)
                        cboClients.ErrorText = "Client is flagged Inactive - Cannot create Appointment"
                    Else
                        Select Case My.MyApplication.MPS.PracticeType
                            Case PracticeTypes.CaseLoadAccountingMedical, PracticeTypes.CaseLoadAccountingLegal
                                If presenter.CaseClosed Then
                                    EnableControls(False)
                                    cboClients.ErrorText = "Case Closed - Cannot create Appointment"
                                End If
                        End Select
                    End If
                Case 2 ' Meeting
                    ShowNonCasualItems()
                    EnableControls(True)

                    cboClients.ErrorText = ""
                    cboClients.Enabled = False
                    cboMeetings.Enabled = True
                    grdConsultationType.Enabled = False
                    ddReferral.Enabled = False
                    btnRecurrence.Enabled = True
                    lcgReminders.Enabled = False
                    txtReferralsRemaining.Enabled = False
                    lciReferralThisYear.Control.Enabled = False
                    btnNewClient.Enabled = False
                    cboClients.EditValue = Nothing
                    chkClientHasArrived.Enabled = False
                    LayoutControlItem6.Visibility = LayoutVisibility.Never
                    LayoutControlItem5.Visibility = LayoutVisibility.Never
                    picOutstandingBal.Visible = False
                    ddReferral.EditValue = Nothing

                Case 3 ' non-billable
                    HideNonCasualItems()
                    cboClients.EditValue = Nothing
                    cboMeetings.EditValue = Nothing
                    grdConsultationType.EditValue = Nothing
                    grdConsultationType.Enabled = False
                    ddReferral.Enabled = False
                    btnRecurrence.Enabled = False
                    LayoutControlItem6.Visibility = LayoutVisibility.Never
                    LayoutControlItem5.Visibility = LayoutVisibility.Never
                    ddReferral.EditValue = Nothing
                    meNotesCasual.Focus()
                Case Else
            End Select
        End With

        ' Reached only when no early exit happened, so the reason box ends up disabled here
        ' whatever the type branch set.
        cboCancellationReason.Enabled = cancelled

        ' An existing appointment cannot change its type, client or meeting.
        If Not _newAppointment Then
            rgrpApptType.Enabled = False
            cboClients.Enabled = False
            cboMeetings.Enabled = False
            btnNewClient.Enabled = False
        End If

        ' An existing appointment whose stored client has this fixed GUID string gets its client
        ' combo re-enabled. The custom field and the source object are checked for Nothing before
        ' the Client is read.
        If Not IsNothing(apt.CustomFields.Item("Client")) AndAlso Not IsNothing(CType(apt.GetSourceObject(schedular.Storage), Data.Appointments)) Then
            If CType(apt.GetSourceObject(schedular.Storage), Data.Appointments).Client.ClientGUID.ToString.Equals("99999999-9999-9999-9999-999999999999") Then
                cboClients.Enabled = True
            End If
        End If

        ' Runs last, still inside the update block, after all enable states are settled.
        UpdateIntervalControls()

        LayoutControl1.EndUpdate()

    End Sub

    ''' <summary>
    ''' This and the SMS and phone reminder properties read and write their checkboxes directly, so
    ''' the presenter always sees the on-screen state.
    ''' </summary>
    Public Property EmailReminder As Boolean Implements IAppointmentEdit.EmailReminder
        Get
            Return Me.chkSendEmailReminder.Checked
        End Get
        Set(value As Boolean)
            Me.chkSendEmailReminder.Checked = value
        End Set
    End Property

    Public Property SMSReminder As Boolean Implements IAppointmentEdit.SMSReminder
        Get
            Return Me.chkSendSMSReminder.Checked
        End Get
        Set(value As Boolean)
            Me.chkSendSMSReminder.Checked = value
        End Set
    End Property

    Public Property PhoneReminder As Boolean Implements IAppointmentEdit.PhoneReminder
        Get
            Return Me.chkPhoneReminder.Checked
        End Get
        Set(value As Boolean)
            Me.chkPhoneReminder.Checked = value
        End Set
    End Property


    Public ReadOnly Property StatusIDDefault As Integer Implements IAppointmentEdit.StatusIDDefault
        Get
            Return My.MyApplication.MPS.StatusIDDefault
        End Get
    End Property

    ''' <summary>
    ''' Ticking stamps the current date and time, and unticking clears it, so re-ticking replaces an
    ''' earlier date.
    ''' </summary>
    Private Sub chkConfirmationLetterSent_CheckedChanged(sender As Object, e As EventArgs) Handles chkConfirmationLetterSent.CheckedChanged
        If chkConfirmationLetterSent.Checked Then
            dteConfirmationLetterSentDate.EditValue = Now
        Else
            dteConfirmationLetterSentDate.EditValue = Nothing
        End If
    End Sub

    Public ReadOnly Property AllowAppointmentConflicts As Boolean Implements IAppointmentEdit.AllowAppointmentConflicts
        Get
            Return _allowApptConflicts
        End Get
    End Property

    Private Sub ddReferral_EditValueChanged(sender As Object, e As EventArgs) Handles ddReferral.EditValueChanged
        UpdateReferralInfo()
    End Sub

    ''' <summary>
    ''' Reads the selected referral's columns and treats DBNull as 0. No referral resets both
    ''' counters and shows N/A in the referral fields.
    ''' </summary>
    Private Sub UpdateReferralInfo()
        If Not IsNothing(ddReferral.EditValue) Then
            If IsDBNull(ddReferral.GetColumnValue("ReferralDurationNoOfVisits")) Then
                _noOfReferralVisits = 0
            Else
                _noOfReferralVisits = CType(ddReferral.GetColumnValue("ReferralDurationNoOfVisits"), Integer)
            End If

            If IsDBNull(ddReferral.GetColumnValue("EAPReferralQtyUsed")) Then
                _qtyOfReferralVisitsUsed = 0
            Else
                _qtyOfReferralVisitsUsed = CType(ddReferral.GetColumnValue("EAPReferralQtyUsed"), Integer)
            End If

            Dim Remaining As Integer
            ' Negative results are clamped, e.g. 10 visits with 3 used shows 7, but 5 with 6 used
            ' shows 0.
            Remaining = _noOfReferralVisits - _qtyOfReferralVisitsUsed
            If Remaining < 0 Then
                Remaining = 0
            End If
            txtReferralsRemaining.Text = CStr(Remaining)
            If IsDBNull(ddReferral.GetColumnValue("ReferrerProviderID")) Then
                txtProviderNo.Text = ""
            Else
                txtProviderNo.Text = CType(ddReferral.GetColumnValue("ReferrerProviderID"), String)
            End If

            ' Runs only when a referral is chosen, and then fills the count only if a client is
            ' selected.
            RefreshAppointmentsThisYear()

        Else
            _noOfReferralVisits = 0
            _qtyOfReferralVisitsUsed = 0
            txtReferralsRemaining.Text = "N/A"
            txtAppointmentsThisYear.Text = "N/A"
            txtProviderNo.Text = "N/A"
        End If
    End Sub

    Private Sub RefreshAppointmentsThisYear()
        If cboClients.EditValue IsNot Nothing Then
            txtAppointmentsThisYear.Text = presenter.GetAppointmentsThisYear
        End If
    End Sub

    ''' <summary>
    ''' Delete closes the popup and clears the referral, which triggers UpdateReferralInfo and shows
    ''' N/A.
    ''' </summary>
    Private Sub ddReferral_KeyDown(sender As Object, e As KeyEventArgs) Handles ddReferral.KeyDown
        If e.KeyCode = Keys.Delete Then
            CType(sender, LookUpEdit).CancelPopup()
            CType(sender, LookUpEdit).EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Marks every mouse move over the consultation-items view as handled, so the grid's default
    ''' processing does not run for it.
    ''' </summary>
    Private Sub GridLookUpEdit1View_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gvConsultationItems.MouseMove
        DXMouseEventArgs.GetMouseArgs(e).Handled = True

    End Sub
    ''' <summary>
    ''' Colours each data row with its AccountColour read as an ARGB integer. Negative row handles
    ''' and null colours keep the default appearance.
    ''' </summary>
    Private Sub GridLookUpEdit1View_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvConsultationItems.RowStyle
        If e.RowHandle >= 0 AndAlso Not IsDBNull(gvConsultationItems.GetRowCellValue(e.RowHandle, gvConsultationItems.Columns("AccountColour"))) Then
            e.Appearance.BackColor = Color.FromArgb(CType(gvConsultationItems.GetRowCellValue(e.RowHandle, gvConsultationItems.Columns("AccountColour")), Integer))
        End If
    End Sub

    ''' <summary>
    ''' Delete, with or without Ctrl, closes the popup and clears the consultation type.
    ''' </summary>
    Private Sub grdConsultationType_KeyDown(sender As Object, e As KeyEventArgs) Handles grdConsultationType.KeyDown
        If e.KeyCode = Keys.Delete OrElse (e.Control And e.KeyCode = Keys.Delete) Then
            CType(sender, GridLookUpEdit).CancelPopup()
            CType(sender, GridLookUpEdit).EditValue = Nothing
        End If
    End Sub

End Class
End Namespace
