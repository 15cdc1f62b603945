' Sets up and tears down an appointment-book form built on DevExpress scheduler controls, which
' presents appointments, reminders and practitioner schedules through three presenters it creates.
' The constructor reads display options from the shared MPS settings object, starts batched
' scheduler updates, and wires the presenters before taking location and practitioner lists from
' MainForm and the application. Work hours and holidays are applied to the scheduler's day and
' work-week views from the same settings and from active Holiday records. On closing, the form
' detaches its storage and scheduler event handlers, writes the current time scale back to MPS,
' saves the dock, scheduler and task-grid layouts to the registry, and unhooks MainForm's date
' navigator.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IAppointmentBook
    Implements IAppointmentsReminders
    Implements IPractitionerSchedule

#Region "Controls"
#End Region

#Region "Public Events"
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Starts as red but is replaced in the constructor by the colour held in MPS settings.
    ''' </summary>
    Private _cancelledColor As Color = ColorTranslator.FromHtml("Red")
#End Region


#Region "Public Members"
#End Region


#Region "Private Constants"
    ''' <summary>
    ''' Each layout is saved under its own registry key; the two task-grid keys sit beneath the
    ''' appointment book key.
    ''' </summary>
    Private regKeyAppointmentBookLayout As String = "Software\symeLin\vellaLix\layouts\AppointmentBookLayout"
    Private regKeySchedulerLayout As String = "Software\symeLin\vellaLix\layouts\SchedulerLayout"
    Private regKeyMyTasksLayout As String = "Software\symeLin\vellaLix\layouts\AppointmentBookLayout\MyTasks"
    Private regKeyClientTasksLayout As String = "Software\symeLin\vellaLix\layouts\AppointmentBookLayout\ClientTasks"
#End Region

#Region "Public Methods"

#End Region

#Region "Appointment Book"
#Region "Public Properties"

#End Region

#Region "Private Properties"

#End Region

#Region "Private Members"
    Private lastRowHandle As Integer = Integer.MinValue

#End Region

#Region "Constructor"
    Public Sub New()

        Try

            ' The numbered message boxes appear only when the startup debug flag is set, marking
            ' how far construction got.
            If My.Application._debugStartup Then MsgBox("Apt1")
            InitializeComponent()
            If My.Application._debugStartup Then MsgBox("Apt2")

            ' Add any initialization after the InitializeComponent() call.
            Me.MdiParent = My.Application.OpenForms("MainForm")     '  sets the parent

            ' These display flags are copied once at construction, so later changes to MPS are not
            ' picked up by an open form.
            _showApptNotesInApptBook = My.MyApplication.MPS.ShowApptNotesInApptBook
            _showClientPhonesInApptBook = My.MyApplication.MPS.ShowClientPhonesInApptBook
            _showOutstandingBalance = My.MyApplication.MPS.ShowOutstandingBalance


            ' Updates on the scheduler and its storage are suspended before the presenter
            ' initialises, so changes made during Init are batched rather than redrawn one by one.
            schAppointments.BeginUpdate()
            SchedulerStorage1.BeginUpdate()

            If My.Application._debugStartup Then MsgBox("Apt3")
            ' The presenter receives this form as its view plus the debug flag, and Init must run
            ' after the scheduler update has begun.
            presenter = New AppointmentBookPresenter(Me, My.Application._debugStartup)
            presenter.Init()
            If My.Application._debugStartup Then MsgBox("Apt4")

            'Reminders
            presenterReminders = New AppointmentRemindersPresenter(Me)
            presenterPractitionerSchedule = New PractitionerSchedulePresenter(Me)
            ' Relies on MainForm already being open; if it is not, the member access throws and
            ' the catch below reports it.
            Me.LocationList = DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).LocationList


            ' Opens the scheduler on the current date and time.
            schAppointments.Start = Date.Now()

            If My.Application._debugStartup Then MsgBox("Apt5")
            ' Custom mode leaves each conflict decision to the scheduler's conflict event rather
            ' than a fixed allow or forbid rule.
            schAppointments.OptionsCustomization.AllowAppointmentConflicts = DevExpress.XtraScheduler.AppointmentConflictsMode.Custom

            _cancelledColor = My.MyApplication.MPS.CancelledAppointmentColor

            Me.PractitionerList = My.MyApplication.PractitionerList

        Catch ex As Exception
            ' Any startup failure is shown with its stack trace and swallowed, so the form is
            ' still constructed, possibly half initialised.
            XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error on Appt Book startup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

    Private Sub SetWorkHours()

        Try
            ' If either bound is unset (Date.MinValue), both views fall back to 07:00 to 19:00.
            If My.MyApplication.MPS.WorkHoursEnd = Date.MinValue OrElse My.MyApplication.MPS.WorkHoursStart = Date.MinValue Then
                schAppointments.WorkWeekView.WorkTime.Start = New TimeSpan(7, 0, 0)
                schAppointments.WorkWeekView.WorkTime.End = New TimeSpan(19, 0, 0)
                schAppointments.DayView.WorkTime.Start = New TimeSpan(7, 0, 0)
                schAppointments.DayView.WorkTime.End = New TimeSpan(19, 0, 0)
            Else
                Dim ws As Date = My.MyApplication.MPS.WorkHoursStart
                Dim we As Date = My.MyApplication.MPS.WorkHoursEnd

                ' Only the time of day is kept; for example a stored start of 08:30 on any date
                ' gives a work start of 08:30:00.
                Dim workStart As TimeSpan = New TimeSpan(ws.Hour, ws.Minute, ws.Second)
                Dim workEnd As TimeSpan = New TimeSpan(we.Hour, we.Minute, we.Second)
                schAppointments.WorkWeekView.WorkTime.Start = workStart
                schAppointments.WorkWeekView.WorkTime.End = workEnd
                schAppointments.DayView.WorkTime.Start = workStart
                schAppointments.DayView.WorkTime.End = workEnd
            End If
        Catch ex As Exception
            'probably the mps doesn't return to given value because its not created yet
            schAppointments.WorkWeekView.WorkTime.Start = New TimeSpan(6, 0, 0)
            ' Any exception while reading settings gives a wider default of 06:00 to 20:00
            ' instead.
            schAppointments.WorkWeekView.WorkTime.End = New TimeSpan(20, 0, 0)
            schAppointments.DayView.WorkTime.Start = New TimeSpan(6, 0, 0)
            schAppointments.DayView.WorkTime.End = New TimeSpan(20, 0, 0)
        End Try
        ' Sits outside the try, so an error reading this setting is not caught here.
        Me.SwitchShowWorkTimeOnlyItem1.Checked = My.MyApplication.MPS.DisplayWorkHoursOnly

    End Sub

#Region "Forms and Controls events"
    Private Sub AppointmentBookView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler Me.SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource
        RemoveHandler Me.SchedulerStorage1.FilterAppointment, AddressOf SchedulerStorage1_FilterAppointment
        RemoveHandler Me.SchedulerStorage1.FetchAppointments, AddressOf SchedulerStorage1_FetchAppointments
        RemoveHandler Me.schAppointments.QueryWorkTime, AddressOf schAppointments_QueryWorkTime

        ' Only the work-week and day views save their time scale; in any other view TimeRulerScale
        ' keeps its previous value. A 15-minute scale, for example, is stored as 15.
        Select Case schAppointments.ActiveView.DisplayName

            Case "Work Week Calendar"
                My.MyApplication.MPS.TimeRulerScale = CDec(schAppointments.WorkWeekView.TimeScale.TotalMinutes)


            Case "Day Calendar"
                My.MyApplication.MPS.TimeRulerScale = CDec(schAppointments.DayView.TimeScale.TotalMinutes)

        End Select

        ' Taken from the day view's first time ruler whichever view is active.
        My.MyApplication.MPS.TimeRulerScaleShowMinutes = schAppointments.DayView.TimeRulers(0).ShowMinutes

        SaveApptBookLayout()

        ' Detaches MainForm's date navigator so it no longer drives this closing scheduler.
        DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).DateNavigator1.SchedulerControl = Nothing

    End Sub

    Private Sub SaveApptBookLayout()
        DockManager1.SaveLayoutToRegistry(regKeyAppointmentBookLayout)
        schAppointments.SaveLayoutToRegistry(regKeySchedulerLayout)
        gvMyTasks.SaveLayoutToRegistry(regKeyMyTasksLayout)
        gvClientTasks.SaveLayoutToRegistry(regKeyClientTasksLayout)
    End Sub
#End Region

    Private Sub LoadHolidays()
        '*********************************************************
        ' Holidays
        MainForm.DateNavigator1.HighlightHolidays = True
        ' A fresh unit of work on the default data layer loads only Holiday records whose IsActive
        ' is true.
        Dim uow As UnitOfWork = New UnitOfWork(XpoDefault.DataLayer)
        Dim DB_holidays As XPCollection(Of Holiday) = New XPCollection(Of Holiday)(uow,
                        CriteriaOperator.Parse("IsActive = ?", True))

        schAppointments.BeginUpdate()
        SchedulerStorage1.BeginUpdate()
        'removing filtering from the SchedulerStorage1 seems to speed it up
        RemoveHandler SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource
        RemoveHandler SchedulerStorage1.FilterAppointment, AddressOf SchedulerStorage1_FilterAppointment
        For Each hol In DB_holidays
            ' Each active record becomes a scheduler holiday from its date, title and location,
            ' added to the scheduler's work days.
            Dim hday As DevExpress.Schedule.Holiday = New DevExpress.Schedule.Holiday(hol.OccursOn, hol.Title, hol.Location)
            Me.schAppointments.WorkDays.Add(hday)
        Next
        AddHandler SchedulerStorage1.FilterAppointment, AddressOf SchedulerStorage1_FilterAppointment
        AddHandler SchedulerStorage1.FilterResource, AddressOf SchedulerStorage1_FilterResource
        SchedulerStorage1.EndUpdate()
        schAppointments.EndUpdate()

    End Sub

#End Region


End Class
End Namespace
