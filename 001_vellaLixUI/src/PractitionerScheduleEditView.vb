' A DevExpress form for editing a practitioner's available-hours appointment, acting as the view
' for PractitionerScheduleEditPresenter, which holds the edited values. The constructor takes the
' scheduler control from the parent PractitionerSchedule form, builds the presenter and then
' copies the presenter's values into the controls through UpdateForm. A suspend counter stops
' feedback loops: while it is above zero, the edit-changed handlers do not write control values
' back to the presenter, and UpdateIntervalControls does nothing. OK checks the dates, location
' and practitioner, writes every field to the presenter and applies the changes; the recurrence
' button edits the pattern through AppointmentRecurrenceForm.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.Internal
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class PractitionerScheduleEditView
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.IPractitionerScheduleEditView


    ''' <summary>
    ''' The order matters: schedular is set before the presenter is built, and the presenter exists
    ''' before UpdateForm reads from it. InitializeComponent runs under SuspendUpdate, so edit
    ''' values set by the designer do not overwrite presenter values through the change handlers.
    ''' </summary>
    Public Sub New(ByVal practitionerView As PractitionerSchedule, ByVal formapt As DevExpress.XtraScheduler.Appointment, ByVal openRecurrenceForm As Boolean)
        MyBase.New()

        _parentForm = practitionerView
        _openRecurrenceForm = openRecurrenceForm
        ' _apt is the hidden backing field of the auto-implemented apt property, so this sets apt.
        _apt = formapt

        schedular = practitionerView.SchedulerControl1

        presenter = New MPPresenter.PractitionerScheduleEditPresenter(Me)


        SuspendUpdate()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()
        Finally
            ResumeUpdate()
        End Try

        Me.Icon = My.Resources.bpa
        UpdateForm()

    End Sub

    Private _parentForm As PractitionerSchedule
    Private _openRecurrenceForm As Boolean
    Private presenter As PractitionerScheduleEditPresenter
    ''' <summary>
    ''' Nesting counter. Each SuspendUpdate must be matched by a ResumeUpdate, and the form counts
    ''' as suspended while the count is above zero.
    ''' </summary>
    Private suspendUpdateCount As Integer
    ''' <summary>
    ''' While True, FormClosing cancels every close attempt. btnCancel clears it.
    ''' </summary>
    Private DisableClose As Boolean
    Public Property apt As DevExpress.XtraScheduler.Appointment Implements IPractitionerScheduleEditView.apt

    Public Property schedular As MPPresenter.MPSchedulerControl Implements IPractitionerScheduleEditView.schedular

#Region " PROPERTIES "
    Protected ReadOnly Property Appointments() As AppointmentStorage
        Get
            Return schedular.Storage.Appointments
        End Get
    End Property

    Protected ReadOnly Property IsUpdateSuspended() As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property

#End Region 'PROPERTIES

#Region " EVENTS "
    Private Sub AppointmentEditView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If DisableClose Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The practitioner list is bound on Load rather than in the constructor. The combo's first
    ''' button is then shown and the combo enabled.
    ''' </summary>
    Private Sub AppointmentEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetPractitioners()
        cboPractitioner.Properties.Buttons(0).Visible = True
        cboPractitioner.Enabled = True

    End Sub

    Protected Sub SuspendUpdate()
        suspendUpdateCount += 1
    End Sub

    Protected Sub ResumeUpdate()
        ' The count never drops below zero, so an extra ResumeUpdate has no effect.
        If suspendUpdateCount > 0 Then
            suspendUpdateCount -= 1
        End If
    End Sub

    Private Sub btnAddRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecurrence.Click
        OnRecurrenceButton()
    End Sub

    Private Sub OnRecurrenceButton()
        ShowRecurrenceForm()
    End Sub

    ''' <summary>
    ''' A copy of the edited appointment is taken before PrepareToRecurrenceEdit so that the form is
    ''' refreshed only when applying the recurrence actually changed that copy. Abort removes the
    ''' recurrence. Every other result, Cancel included, applies rec.
    ''' </summary>
    Private Sub ShowRecurrenceForm()
        If schedular.SupportsRecurrence Then
            Dim backupCopy As Appointment = presenter.EditedAppointmentCopy
            Dim pattern As Appointment = presenter.EditedPattern
            Dim rec As Appointment = presenter.PrepareToRecurrenceEdit()
            Using form As AppointmentRecurrenceForm = New AppointmentRecurrenceForm(rec, schedular.OptionsView.FirstDayOfWeek, presenter)
                form.LookAndFeel.ParentLookAndFeel = Me.LookAndFeel.ParentLookAndFeel
                Dim result As DialogResult = form.ShowDialog(Me)
                If result = Windows.Forms.DialogResult.Abort Then
                    presenter.RemoveRecurrence()
                Else
                    presenter.ApplyRecurrence(rec)
                    If Not Object.Equals(presenter.EditedAppointmentCopy, backupCopy) Then
                        UpdateForm()
                    End If
                End If
            End Using
            ' The interval controls are refreshed whatever the dialog returned.
            UpdateIntervalControls()
        End If
    End Sub

    ''' <summary>
    ''' Validation runs in this order: dates and times, then location label, then practitioner. Each
    ''' failure shows a warning and leaves the form open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If DateTimesOK() Then
            If IsNothing(edLabel.AppointmentLabel) Then
                Dim msgbox = DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Location before continuing", "No Location Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If IsNothing(cboPractitioner.EditValue) OrElse cboPractitioner.EditValue Is EmptyResourceId.Id Then
                Dim msgbox = DevExpress.XtraEditors.XtraMessageBox.Show("Please select a practitioner before continuing", "No Practitioner Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            presenter.SetStatus(Appointments.Statuses.GetById(2))
            presenter.SetLabel(edLabel.AppointmentLabel)
            presenter.Description = txtAppointmentNotes.Text
            ' For example, a label shown as "Clinic A" gives the subject "Available - Clinic A".
            presenter.Subject = "Available - " & edLabel.AppointmentLabel.DisplayName
            presenter.ResourceId = DirectCast(cboPractitioner.EditValue, Integer)
            ' The date editor supplies the day and the time editor supplies only its time of day.
            ' For example, a date at midnight plus a 09:30 time gives that date at 09:30.
            presenter.Start = dtStart.DateTime + timeStart.Time.TimeOfDay
            presenter.End = dtEnd.DateTime + timeEnd.Time.TimeOfDay
            presenter.AllDay = False

            ' The form is closed before ApplyChanges, so the changes are applied even if a
            ' FormClosing handler cancels the close.
            Me.Close()
            presenter.ApplyChanges()

            Cursor.Current = Cursors.Default()
        End If

    End Sub

    Private Function DateTimesOK() As Boolean
        ' Compares whole DateTime values from the two date editors, so only identical dates pass.
        ' An end of midnight on the following day is rejected.
        If dtEnd.DateTime <> dtStart.DateTime Then
            Dim msgbox = DevExpress.XtraEditors.XtraMessageBox.Show("Available hours cannot span multiple days" & vbCrLf &
                                                                    "Start and End dates of the selected time period must be the same.",
                                                                    "Available Hours", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            ' Equal start and end times pass, which allows a zero-length period.
            If timeStart.Time > timeEnd.Time Then
                Dim msgbox = DevExpress.XtraEditors.XtraMessageBox.Show("Start time must be prior to End time",
                                                                    "Available Hours", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Controls are filled under suspension so that their change handlers do not write back to the
    ''' presenter. UpdateIntervalControls runs after ResumeUpdate because it does nothing while
    ''' suspended.
    ''' </summary>
    Sub UpdateForm() Implements IPractitionerScheduleEditView.UpdateForm
        SuspendUpdate()
        Try
            edLabel.Storage = schedular.Storage
            Try
                ' If the label lookup throws, the exception is swallowed and the editor keeps
                ' whatever label it already had.
                edLabel.AppointmentLabel = schedular.Storage.Appointments.Labels.GetById(presenter.LabelKey)
            Catch ex As Exception
            End Try
            cboPractitioner.EditValue = presenter.ResourceId
            Me.dtStart.DateTime = presenter.Start.Date
            Me.dtEnd.DateTime = presenter.End.Date
            ' The time editors hold a DateTime. Only the time of day is placed on Date.MinValue,
            ' so the date part carries no meaning.
            Me.timeStart.Time = Date.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks)
            Me.timeEnd.Time = Date.MinValue.AddTicks(presenter.[End].TimeOfDay.Ticks)
            txtAppointmentNotes.Text = presenter.Description

        Finally
            ResumeUpdate()
        End Try
        UpdateIntervalControls()
    End Sub

    Private Sub AppointmentEditView_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form gains focus. Clearing the flag first means the
        ' recurrence form opens automatically only once.
        If Me._openRecurrenceForm Then
            Me._openRecurrenceForm = False
            Me.OnRecurrenceButton()
        End If
    End Sub

    Sub UpdateIntervalControls() Implements IPractitionerScheduleEditView.UpdateIntervalControls
        ' The suspended check stops recursion: setting the editors below raises their change
        ' handlers, which call back into this method and return at once.
        If Not IsUpdateSuspended Then
            SuspendUpdate()
            Try
                Me.dtStart.DateTime = presenter.Start.Date
                Me.dtEnd.DateTime = presenter.End.Date
                Me.timeStart.Time = Date.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks)
                Me.timeEnd.EditValue = Date.MinValue.AddTicks(presenter.[End].TimeOfDay.Ticks)
                ' An all-day appointment disables all four interval editors. OK always sets AllDay
                ' to False.
                dtStart.Enabled = Not presenter.AllDay
                dtEnd.Enabled = Not presenter.AllDay
                timeStart.Enabled = Not presenter.AllDay
                timeEnd.Enabled = Not presenter.AllDay
            Finally
                ResumeUpdate()

            End Try
        End If
    End Sub

    ''' <summary>
    ''' A start change writes start to the presenter and then refreshes all interval controls from
    ''' the presenter. The end handlers do not do this refresh.
    ''' </summary>
    Private Sub dtStart_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtStart.EditValueChanged
        If Not IsUpdateSuspended Then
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
            ' If the new end falls before the start, the editor is reset to the presenter's end.
            ' That reset is not suspended, so it re-enters this handler with the restored value.
            If IsIntervalValid() Then
                presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
            Else
                timeEnd.EditValue = presenter.[End].TimeOfDay
            End If
        End If

    End Sub

    Private Sub dtEnd_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtEnd.EditValueChanged
        If Not IsUpdateSuspended Then
            If IsIntervalValid() Then
                presenter.[End] = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
            Else
                dtEnd.EditValue = presenter.[End].Date
            End If
        End If

    End Sub

    ''' <summary>
    ''' The check is inclusive, so equal start and end count as valid. For example, start 09:00 with
    ''' end 08:30 on the same date gives False.
    ''' </summary>
    Public Function IsIntervalValid() As Boolean
        Dim startTime As DateTime = dtStart.DateTime.AddTicks(timeStart.Time.TimeOfDay.Ticks)
        Return (dtEnd.DateTime.AddTicks(timeEnd.Time.TimeOfDay.Ticks) >= startTime)
    End Function

    ''' <summary>
    ''' ValueMember supplies the practitioner id, which btnOK casts to Integer and stores as the
    ''' presenter's ResourceId.
    ''' </summary>
    Public Sub GetPractitioners()
        Dim practitionerlist As XPView = presenter.GetPractitioners
        With cboPractitioner.Properties
            .ValueMember = "CalendarVisibilityPractitionerID"
            .DisplayMember = "CalendarPractitionerFullName"
            .DataSource = practitionerlist
        End With
        cboPractitioner.Properties.ShowHeader = False
    End Sub
#End Region 'EVENTS

#Region " IPractitionerScheduleEditView "
    Public ReadOnly Property UserID As Integer Implements MPPresenter.IPractitionerScheduleEditView.UserID
        Get
            ' Taken from the application's current user.
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    ''' <summary>
    '''  Time of day work hours end for the current user
    ''' </summary>
    Public ReadOnly Property WorkHoursEndTime As System.TimeSpan Implements MPPresenter.IPractitionerScheduleEditView.WorkHoursEndTime
        Get
            Return My.MyApplication.MPS.WorkHoursEnd.TimeOfDay
        End Get
    End Property

    ''' <summary>
    '''  Time of day work hours start for the current user
    ''' </summary>
    Public ReadOnly Property WorkHoursStartTime As System.TimeSpan Implements MPPresenter.IPractitionerScheduleEditView.WorkHoursStartTime
        Get
            Return My.MyApplication.MPS.WorkHoursStart.TimeOfDay
        End Get
    End Property

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Clears DisableClose so that the following close is not cancelled.
        DisableClose = False
    End Sub

    Public ReadOnly Property StatusIDDefault As Integer Implements IPractitionerScheduleEditView.StatusIDDefault
        Get
            ' Read from the application's MPS settings object.
            Return My.MyApplication.MPS.StatusIDDefault
        End Get
    End Property

#End Region

End Class
End Namespace
