' Part of a DevExpress form that edits one scheduler appointment for an appointment book view,
' passing data changes to an AppointmentEditPresenter built over the appointment's data row and a
' unit of work. The constructor does its setup inside a suspend/resume counter, then attaches the
' appointment type handler and refreshes the form. On load it fills the lookup lists and finds the
' client, either from the data row or from the "Client" custom field. With a client it loads
' referrals, red flag and balance; without one it picks a default location from practitioner
' availability and a default status. The recurrence button passes a pattern to a dialog and
' applies or removes recurrence depending on the dialog result.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class AppointmentEditView_Grid
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IAppointmentEdit

    ''' <summary>
    ''' Starts at 0 and is exposed read-only through QuoteStatus.
    ''' </summary>
    Private _quoteStatus As Integer = 0

    Protected ReadOnly Property Appointments As AppointmentStorage
        Get
            Return schedular.Storage.Appointments
        End Get
    End Property

    ''' <summary>
    ''' True while some SuspendUpdate call has not yet been matched by ResumeUpdate.
    ''' </summary>
    Protected ReadOnly Property IsUpdateSuspended As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property

    Public ReadOnly Property QuoteStatus As Integer Implements IAppointmentEdit.QuoteStatus
        Get
            Return _quoteStatus
        End Get
    End Property

    Public Sub New(apptBookView As IAppointmentBook, formApt As Appointment, openRecurrenceForm As Boolean, UowAppts As DevExpress.Xpo.UnitOfWork)

        ' Setup runs while updates are suspended, and the Finally block resumes them even if
        ' initialization throws.
        SuspendUpdate()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            Me.Icon = My.Resources.bpa
            _parentForm = apptBookView

            Me.openRecurrenceForm = openRecurrenceForm
            _apt = formApt
            ' Must be set before the next line, because GetAppointment reads this scheduler's
            ' DataStorage.
            Me.schedular = apptBookView.schAppointments

            presenter = New AppointmentEditPresenter(Me, GetAppointment(_apt), UowAppts)

        Finally
            ResumeUpdate()
        End Try

        ' Attached only after setup, so EditValue changes made during initialization do not reach
        ' the handler.
        AddHandler Me.rgrpApptType.EditValueChanged, AddressOf Me.rgrpApptType_EditValueChanged
        Call UpdateForm()

    End Sub

    Public Function GetAppointment(apt As Appointment) As Data.Appointments Implements IAppointmentEdit.GetAppointment
        Return Me.schedular.DataStorage.GetObjectRow(apt)
    End Function

#Region "Local Properities"
    Public Property apt As Appointment Implements IAppointmentEdit.apt
        Get
            Return _apt
        End Get
        Set(value As Appointment)
            _apt = value
        End Set
    End Property

    Public Property aptReminder As Data.AppointmentReminder Implements IAppointmentEdit.aptReminder

    Public Property schedular As vellaLix.MPPresenter.MPSchedulerControl Implements IAppointmentEdit.schedular
        Get
            Return _schedular
        End Get
        Set(value As vellaLix.MPPresenter.MPSchedulerControl)
            _schedular = value
        End Set
    End Property

#End Region

    Private Sub AppointmentEditView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While DisableClose is set, every close attempt is cancelled, including the window's
        ' close button.
        If DisableClose Then
            e.Cancel = True
        End If
    End Sub

    Private Function GetPractitionerAvailabilityLocation(practitionerID As Integer, appStart As DateTime, appEnd As DateTime) As Object

        ' Returns the presenter's current label when the interval is invalid or the start year is
        ' 1753 or earlier; an unset DateTime.MinValue has year 1, so it takes this branch.
        If Not IsIntervalValid() Or appStart.Year <= 1753 Then
            Return presenter.LabelKey
        End If

        For Each availabilityAppointment As Appointment In _parentForm.AvailableHoursSchedulerStorage.GetAppointments(appStart, appStart.AddDays(1), False)
            If CInt(availabilityAppointment.ResourceId) = practitionerID Then
                ' Matches an availability block that contains the start or lies wholly inside the
                ' appointment. Example: availability 09:00–12:00 and appointment 10:00–10:30 gives
                ' 09:00≤10:00 and 12:00≥10:00, so that block's label is returned.
                If (availabilityAppointment.Start <= appStart And availabilityAppointment.End >= appStart) _
                    OrElse (appStart <= availabilityAppointment.Start And appEnd >= availabilityAppointment.End) Then
                    'Available practitioner
                    Return availabilityAppointment.LabelKey
                End If
            End If
        Next
        ' No matching availability falls back to the user's current location.
        Return My.MyApplication.MPS.UserCurrentLocation

    End Function

    Private Sub SetAppointmentLocation(locationID As Object)
        ' The presenter and the editor receive the same label object; any lookup or conversion
        ' failure shows the location prompt instead.
        Try
            presenter.SetLabel(schedular.Storage.Appointments.Labels.GetById(CInt(locationID)))
            edLabel.EditValue = schedular.Storage.Appointments.Labels.GetById(CInt(locationID))
        Catch ex As Exception
            XtraMessageBox.Show("No Default Location set.  Please set your location in the Status Bar below in the bottom right hand corner", "Location not set", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub SetAppointmentStatus(statusID As Object)
        ' Any exception is reported with its message, and the status is left as it was.
        Try
            presenter.SetStatus(schedular.Storage.Appointments.Statuses.GetById(CInt(statusID)))
            edStatus.EditValue = schedular.Storage.Appointments.Statuses.GetById(CInt(statusID))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error setting Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub AppointmentEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lookup lists are filled first so that editor values set later can match their items.
        Me.SuspendLayout()
        GetClients()
        GetUsers()
        GetPractitioners()
        GetConsultationItems()
        GetCancellationReasons()

        DirectCast(Me.cboPractitioner.Properties, RepositoryItemButtonEdit).Buttons(0).Visible = True

        _newAppointment = schedular.Storage.Appointments.IsNewAppointment(Me.apt)

        ' A missing data row means the client comes from the "Client" custom field; Guid.Empty
        ' stands for no client from here on.
        If IsNothing(CType(Me.apt.GetRow(schedular.Storage), vellaLix.Data.Appointments)) Then
            If Not IsNothing(Me.apt.CustomFields("Client")) Then
                Me.ClientGUID = DirectCast(Me.apt.CustomFields("Client"), vellaLix.Data.Client).ClientGUID
            Else
                Me.ClientGUID = Guid.Empty
            End If

        Else
            Me.ClientGUID = CType(Me.apt.GetRow(schedular.Storage), vellaLix.Data.Appointments).Client.ClientGUID
        End If

        If _newAppointment AndAlso Me.ClientGUID <> Guid.Empty Then
            presenter.GetClient()
        End If

        If Not IsNothing(Me.apt.CustomFields) AndAlso Me.ClientGUID <> Guid.Empty Then
            Call GetClientReferrals()

            ' Only existing appointments take their referral from the presenter.
            If Not _newAppointment AndAlso presenter.AppointmentReferralGUID IsNot Nothing Then
                _referralGuid = presenter.AppointmentReferralGUID.ReferralGUID
            End If

            UpdateReferralInfo()

            Call SetRedFlagAndBalance()
            ' Keeps the status key as loaded.
            _originalStatus = CInt(presenter.StatusKey)
        Else
            ' Without a client, the location is taken from practitioner availability and the
            ' status from the default. Failures here are swallowed so the form still opens.
            Me.cboClients.EditValue = Nothing

            Try
                ' Date plus time of day: if dtStart holds midnight and timeStart is 09:30, the
                ' start becomes 09:30 on that date.
                SetAppointmentLocation(GetPractitionerAvailabilityLocation(CInt(cboPractitioner.EditValue), Me.dtStart.DateTime + timeStart.Time.TimeOfDay, Me.dtEnd.DateTime + timeEnd.Time.TimeOfDay))
                SetAppointmentStatus(Me.StatusIDDefault)
            Catch ex As Exception

            End Try

        End If

        lcgNotesForCasualType.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        SetEditable()
        CheckPractitioner()

        ' Attached last so that values set during load do not raise CheckedChanged.
        AddHandler chkAppointmentCancelled.CheckedChanged, AddressOf chkAppointmentCancelled_CheckedChanged
    End Sub

    Protected Sub SuspendUpdate()
        Me.suspendUpdateCount += 1
    End Sub

    Protected Sub ResumeUpdate()
        ' The counter never goes below zero, so extra ResumeUpdate calls have no effect.
        If Me.suspendUpdateCount > 0 Then
            Me.suspendUpdateCount -= 1
        End If
    End Sub

    Private Sub btnAddRec_Click(sender As Object, e As EventArgs) Handles btnRecurrence.Click
        OnRecurrenceButton()

    End Sub

    Private Sub OnRecurrenceButton()
        ShowRecurrenceForm()
    End Sub

    Private Sub ShowRecurrenceForm()
        If Not Me.schedular.SupportsRecurrence Then
            Return
        End If

        ' Keeps the current copy so a replacement made by ApplyRecurrence can be detected.
        Dim apt As Appointment = Me.presenter.EditedAppointmentCopy
        Dim recurrencePattern As Appointment = Me.presenter.PrepareToRecurrenceEdit()
        Dim recurrenceForm As AppointmentRecurrenceForm = New AppointmentRecurrenceForm(recurrencePattern, Me.schedular.OptionsView.FirstDayOfWeek, presenter)
        recurrenceForm.LookAndFeel.ParentLookAndFeel = Me.LookAndFeel.ParentLookAndFeel

        Dim res As DialogResult = recurrenceForm.ShowDialog(Me)
        ' The dialog is disposed first; recurrencePattern remains usable afterwards.
        recurrenceForm.Dispose()

        ' Abort removes the recurrence, OK applies it, and any other result leaves it unchanged.
        ' In every case the interval controls are refreshed.
        If res = DialogResult.Abort Then
            Me.presenter.RemoveRecurrence()
        ElseIf res = DialogResult.OK Then
            Me.presenter.ApplyRecurrence(recurrencePattern)
            ' The form is refilled only when the edited copy is a different object.
            If Not Object.ReferenceEquals(Me.presenter.EditedAppointmentCopy, apt) Then
                Me.UpdateForm()
            End If
        End If
        Me.UpdateIntervalControls()
    End Sub

    Private Function ApptInPast() As Boolean
        ' True only when the start is before now and post-dated appointments are not allowed.
        If apt.Start < Date.Now AndAlso Not My.MyApplication.MPS.AllowPostDatedAppointments Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
End Namespace
