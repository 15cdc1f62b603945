' Part of the appointment book ribbon form. It serves as the view for three presenters by
' implementing the appointment-book, reminders and practitioner-schedule interfaces, so presenters
' can push the waiting list and schedules into its grid and storages and ask it to reload.
' Scheduler events do most of the work: FetchAppointments widens a date window and runs a manual
' update only when the visible range leaves that window, while the view-info and custom-draw
' handlers colour appointments by consult type, cancellation and an outside-selection flag.
' Reloads go through ReloadAppointmentsDirect, which the ReloadInProgress flag guards and which
' finishes by asking each presenter to refetch its data. The find routines store their search keys
' in tmp fields before the predicate functions read them, so the fields must be set first.
#Region " Imports "

Imports vellaLix.Data
Imports vellaLix.MPPresenter

Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraScheduler.Services.Implementation
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.IO

#End Region

Namespace vellaLix.UI
    Partial Public Class AppointmentBookView
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements MPPresenter.IAppointmentBook
        Implements IAppointmentsReminders
        Implements IPractitionerSchedule

        ''' <summary>
        ''' Maps an item GUID to an ARGB integer. GetApptBackColour looks up the appointment's
        ''' ItemGUID custom field here, and a missing key leaves the default appearance in place.
        ''' </summary>
        Public Property ConsultColourList As Dictionary(Of Guid, Integer) Implements IAppointmentBook.ConsultColourList
        ''' <summary>
        ''' FetchAppointments writes this property and never reads it. It holds the widened span
        ''' built from the loaded window and the span the view requested.
        ''' </summary>
        Public Property OldInterval As TimeInterval Implements IAppointmentBook.OldInterval
        ''' <summary>
        ''' FetchAppointments only reads this property, as the span already loaded. Nothing in this
        ''' file assigns it, so it is Nothing until set elsewhere, and every fetch takes the
        ''' first-load path until then.
        ''' </summary>
        Public Property CurrentInterval As TimeInterval Implements IAppointmentBook.CurrentInterval

#Region "For Appointment Search"

#End Region



#Region "Appointment Contexts"

#Region "Appointment Context Menu"

        ''' <summary>
        ''' Passing True opens the recurrence (series) editor rather than the single occurrence. The
        ''' custom-fields check skips appointments that carry no bound data.
        ''' </summary>
        Private Sub mnuItmEditSeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItmEditSeries.Click
            If Not (CType(_aptSelected, IPersistentObject).CustomFields Is Nothing) Then
                schAppointments.ShowEditAppointmentForm(_aptSelected, True)
            End If
        End Sub

        ''' <summary>
        ''' The reminder is sent only when _AppointmentReminder is set, and the book is then
        ''' reloaded and force-updated to show the result. Client is cleared either way, so the next
        ''' action starts with no client.
        ''' </summary>
        Private Sub mnuItmSendClientPhoneReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItmSendClientPhoneReminder.Click
            If Not (_AppointmentReminder Is Nothing) Then
                presenterReminders.SendAppointmentPhone()
                ReloadAppointments()
                ManualUpdateAppointments(True)
            End If
            Client = Nothing
        End Sub

#End Region

#Region "Appointment Book Context Menu"
        ''' <summary>
        ''' Returns the stored ARGB colour, or -1 to mean no colour. Because -1 is the sentinel, a
        ''' stored value of -1 is treated exactly like a missing entry.
        ''' </summary>
        Private Function GetApptBackColour(ByVal aptviewinfo As AppointmentViewInfo) As Integer
            Dim iColour As Integer
            ' Both checks are needed: CustomFields can be Nothing and ItemGUID can be unset. The
            ' following CType to Items would fail on either.
            If Not (CType(aptviewinfo.Appointment, IPersistentObject).CustomFields Is Nothing) AndAlso Not IsNothing(CType(aptviewinfo.Appointment, IPersistentObject).CustomFields("ItemGUID")) Then
                Dim itmGUIDToFind As Guid = CType(CType(aptviewinfo.Appointment, IPersistentObject).CustomFields("ItemGUID"), Items).ItemGUID
                If ConsultColourList.ContainsKey(itmGUIDToFind) Then
                    iColour = ConsultColourList(itmGUIDToFind)
                Else
                    iColour = -1
                End If
            Else
                iColour = -1
            End If
            Return iColour
        End Function

        Private Sub schAppointments_AppointmentViewInfoCustomizing(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.AppointmentViewInfoCustomizingEventArgs) Handles schAppointments.AppointmentViewInfoCustomizing
            ' This only applies when the consult-type colour option is on and the appointment is
            ' not disposed. Otherwise the scheduler's default appearance stays.
            If Not CType(e.ViewInfo.Appointment, IPersistentObject).IsDisposed AndAlso My.MyApplication.MPS.UseConsultTypeColours Then
                Dim iColour As Integer = -1
                iColour = GetApptBackColour(e.ViewInfo)

                If iColour <> -1 Then
                    ' The integer is treated as ARGB. For example, &HFF00FF00 (-16711936) gives
                    ' opaque green.
                    e.ViewInfo.Appearance.BackColor = Color.FromArgb(iColour)
                End If
            End If
        End Sub

        Private Sub barbtnitmSynchAppts_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmSyncAppts.ItemClick
            ' The button is disabled while the work runs so repeated clicks cannot start
            ' overlapping reloads. The waiting list is saved first so grid edits are not lost when
            ' data is reloaded.
            barbtnitmSyncAppts.Enabled = False
            SaveWaitList()
            ' The caption selects the mode. "Refresh" does a full reload plus outstanding balances
            ' and a repaint, and any other caption only runs a forced manual update. Notes reload
            ' in both cases.
            If barbtnitmSyncAppts.Caption = "Refresh" Then
                ReloadAppointments()
                ReloadOutstandingBalanceInfo()
                schAppointments.Refresh()
            Else
                ManualUpdateAppointments(True)
            End If

            LoadNotes()

            barbtnitmSyncAppts.Enabled = True
        End Sub

        Private Sub mnuItmOpenAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItmOpenAppointment.Click
            If Not IsNothing(_aptSelected) Then
                schAppointments.ShowEditAppointmentForm(_aptSelected, False)
            End If
        End Sub

        ''' <summary>
        ''' The reminders interface forwards here, so both interfaces share the same
        ''' ReloadInProgress guard.
        ''' </summary>
        Public Sub ReloadAppointments() Implements MPPresenter.IAppointmentsReminders.ReloadAppointments
            ReloadAppointmentsDirect()
        End Sub

        Public Sub ReloadAppointmentsDirect() Implements IAppointmentBook.Reload
            ' While a reload is running, a second call returns at once and does no work, not even
            ' the presenter refetches at the end.
            If Not ReloadInProgress Then
                ReloadInProgress = True
                MainForm.ShowNewWaitDialog("Refreshing Appointment Book...")

                ' When the state service forbids a data refresh, the view is only re-laid-out. The
                ' flag, wait dialog and status caption are all restored before Exit Sub, because
                ' the Finally below is never reached on this path.
                If Not StateSvc.IsDataRefreshAllowed Then
                    CType(DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).statBarLeft, BarItem).Caption = "Refreshing Appointment Book..."
                    schAppointments.ActiveView.LayoutChanged()
                    ReloadInProgress = False
                    MainForm.HideNewWaitDialog()
                    CType(DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).statBarLeft, BarItem).Caption = "Ready..."
                    Exit Sub
                End If

                Try
                    DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).statBarLeft.Caption = "Refreshing Appointment Book..."
                    ' Lets the status bar caption repaint before the possibly long update runs.
                    Application.DoEvents()
                    ManualUpdateAppointments(False)
                    DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).SetAppointmentsLastUpdated()
                    CheckForNewAppointments()
                    DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).statBarLeft.Caption = "Ready..."
                    ReloadInProgress = False

                Catch ex As Exception
                    ' A failed update must still clear the flag, or every later reload would be
                    ' skipped. The Finally hides the wait dialog on success and on failure alike.
                    ReloadInProgress = False
                Finally
                    MainForm.HideNewWaitDialog()
                End Try

                ' These refetches run after the Try whether or not the update succeeded, so the
                ' waiting list, notes and schedules refresh even after an error.
                presenter.GetWaitingList()
                presenter.GetNotes()
                presenterPractitionerSchedule.GetSchedules()

            End If
        End Sub


#End Region


        ''' <summary>
        ''' No Handles clause attaches this method. It is wired with AddHandler, which lets it
        ''' detach itself below. Calls made before the presenter exists, or for an interval starting
        ''' in year 1 or 1900, are ignored.
        ''' </summary>
        Private Sub SchedulerStorage1_FetchAppointments(ByVal sender As Object, ByVal e As TimeIntervalEventArgs)

            If Not (presenter Is Nothing Or e.Interval.Start.Year = 1900 Or e.Interval.Start.Year = 1) Then

                Dim refreshAppts As Boolean = False
                Dim dateFrom As Date = e.Interval.Start
                Dim dateTo As Date = e.Interval.End

                If CurrentInterval Is Nothing Then
                    ' On the first load the window is padded 30 days back and 90 days forward. For
                    ' example, a view starting on 1 March in a non-leap year gives a window start
                    ' of 30 January.
                    OldInterval = New TimeInterval(DateAdd(DateInterval.Day, -30, e.Interval.Start), DateAdd(DateInterval.Day, 90, e.Interval.End))
                    refreshAppts = True
                Else

                    ' The window only grows. dateFrom keeps the earlier of the two starts and
                    ' dateTo the later of the two ends, and a refresh happens only when the
                    ' request passes either edge. For example, with 1 Jan–31 Mar loaded and a
                    ' request for 25 Mar–1 Apr, the start stays 1 Jan, the end becomes 1 Apr and a
                    ' refresh runs.
                    If CurrentInterval.Start <= dateFrom Then
                        ' Nothing for a Date is the minimum value, so a loaded start still at that
                        ' default does not replace the requested start.
                        If CurrentInterval.Start <> Nothing Then
                            dateFrom = CurrentInterval.Start
                        End If
                    Else
                        refreshAppts = True
                    End If

                    If CurrentInterval.End >= dateTo Then
                        dateTo = CurrentInterval.End
                    Else
                        refreshAppts = True
                    End If

                    OldInterval = New TimeInterval(dateFrom, dateTo)

                End If

                If refreshAppts Then
                    ' The handler is detached during the update so that any FetchAppointments
                    ' raised while ManualUpdateAppointments runs cannot re-enter this method. It
                    ' is re-attached afterwards.
                    RemoveHandler SchedulerStorage1.FetchAppointments, AddressOf SchedulerStorage1_FetchAppointments

                    ManualUpdateAppointments(False)

                    AddHandler SchedulerStorage1.FetchAppointments, AddressOf SchedulerStorage1_FetchAppointments
                End If

            End If

        End Sub

        ' Handles the CustomDrawAppointmentBackground event of the SchedulerControl: fills cancelled appointments and highlights the selected one with a border
        Private Sub schAppointments_CustomDrawAppointmentBackground(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles schAppointments.CustomDrawAppointmentBackground
            If Not (e.ObjectInfo Is Nothing) Then
                Dim appointmentViewInfo As AppointmentViewInfo
                appointmentViewInfo = DirectCast(e.ObjectInfo, AppointmentViewInfo)

                Try
                    ' Reading the appointment or its custom fields can throw for an appointment
                    ' being replaced. The Try lets drawing fall back to the default instead of
                    ' failing.
                    If IsNothing(appointmentViewInfo.Appointment) OrElse IsNothing(DirectCast(appointmentViewInfo.Appointment, DevExpress.XtraScheduler.IPersistentObject).CustomFields) Then
                        Exit Sub           ' may need to exit back to appt manager for reselection
                    End If
                Catch ex As Exception
                    Exit Sub           ' may need to exit back to appt manager for reselection
                End Try
                ' The AppointmentCancelled custom field is cast straight to Boolean to decide
                ' whether to draw the cancelled fill.
                Dim _cancelled As Boolean = CType(CType(appointmentViewInfo.Appointment, DevExpress.XtraScheduler.IPersistentObject).CustomFields("AppointmentCancelled"), Boolean)

                If _cancelled Then
                    Dim bounds As Rectangle = e.Bounds
                    ' Shrinking by 2 pixels on each side leaves a visible margin around the
                    ' rounded cancelled fill, drawn with a corner radius of 5.
                    bounds.Inflate(-2, -2)
                    Dim cancelledbrush As Brush = e.Cache.GetSolidBrush(_cancelledColor)
                    FillRoundedRect(e.Graphics, cancelledbrush, bounds, 5)
                    e.Handled = True
                End If

                ' The red outline is drawn only for the first selected appointment, and only while
                ' AppointmentSelectedFromOutside is set. Clearing the flag here means only the
                ' first paint after an outside selection shows the outline.
                If AppointmentSelectedFromOutside AndAlso schAppointments.SelectedAppointments.Count > 0 AndAlso appointmentViewInfo.Appointment Is schAppointments.SelectedAppointments(0) Then
                    Dim backColor As Color = appointmentViewInfo.Appearance.BackColor
                    Dim bounds As Rectangle = e.Bounds
                    ' The background is refilled with the current appearance colour, then a
                    ' 3-pixel red rounded border is drawn on bounds inset by 1 pixel. This also
                    ' overrides a cancelled fill drawn above.
                    e.Graphics.FillPath(e.Cache.GetSolidBrush(backColor), CreateRoundedRectPath(bounds, 5))
                    bounds.Inflate(-1, -1)
                    e.Graphics.DrawPath(e.Cache.GetPen(Color.Red, 3), CreateRoundedRectPath(bounds, 5))
                    e.Handled = True
                    AppointmentSelectedFromOutside = False
                End If
            End If
        End Sub

        ''' <summary>
        ''' The Region built from the rounded path is disposed by the Using block once the fill is
        ''' done.
        ''' </summary>
        Private Sub FillRoundedRect(ByVal gr As Graphics, ByVal br As Brush, ByVal r As Rectangle, ByVal roundRadius As Integer)
            Using reg As Region = New Region(CreateRoundedRectPath(r, roundRadius))
                gr.FillRegion(br, reg)
            End Using
        End Sub

        ''' <summary>
        ''' Traces the outline clockwise from the top-left, joining four straight edges and four
        ''' quarter arcs, each arc having a diameter of twice the radius. The arcs sweep from 270,
        ''' 0, 90 and 180 degrees for the top-right, bottom-right, bottom-left and top-left corners.
        ''' For example, bounds of 100 by 40 with a radius of 5 give corner arcs 10 pixels across.
        ''' </summary>
        Public Shared Function CreateRoundedRectPath(ByVal r As Rectangle, ByVal radius As Integer) As GraphicsPath
            Dim rectPath As GraphicsPath = New GraphicsPath()
            rectPath.AddLine(r.Left + radius, r.Top, r.Left + r.Width - (radius * 2), r.Top)
            rectPath.AddArc(r.Left + r.Width - (radius * 2), r.Top, radius * 2, radius * 2, 270, 90)
            rectPath.AddLine(r.Left + r.Width, r.Top + radius, r.Left + r.Width, r.Top + r.Height - (radius * 2))
            rectPath.AddArc(r.Left + r.Width - (radius * 2), r.Top + r.Height - (radius * 2), radius * 2, radius * 2, 0, 90)
            rectPath.AddLine(r.Left + r.Width - (radius * 2), r.Top + r.Height, r.Left + radius, r.Top + r.Height)
            rectPath.AddArc(r.Left, r.Top + r.Height - (radius * 2), radius * 2, radius * 2, 90, 90)
            rectPath.AddLine(r.Left, r.Top + r.Height - (radius * 2), r.Left, r.Top + radius)
            rectPath.AddArc(r.Left, r.Top, radius * 2, radius * 2, 180, 90)
            ' GraphicsPath joins the end of one segment to the start of the next, and CloseFigure
            ' links the last arc back to the first line.
            rectPath.CloseFigure()
            Return rectPath
        End Function

#End Region


#Region "Find Appointment in Appointment Book (For Invoices/Appointments)"

        ''' <summary>
        ''' Reads Client.ClientGUID, so Client must not be Nothing here. The location, practitioner
        ''' and date are stored for FindAppointmentB, which matches against them.
        ''' </summary>
        Public Sub FindSelectedAppointment(ByVal LocationID As Integer, ByVal PractitionerID As Integer, ByVal AppointmentDate As Date, ByVal CreateInvoice As Boolean, ByVal OpenApt As Boolean) Implements MPPresenter.IAppointmentBook.FindSelectedAppointment
            tmpClientGUIDToFind = Client.ClientGUID
            tmpAppointmentDate = AppointmentDate
            tmpLocationID = LocationID
            tmpPractitionerID = PractitionerID
            ' The search window runs one day either side at midnight. For example, an appointment
            ' at 14:30 on the 10th searches from midnight on the 9th to midnight on the 11th, and
            ' the view navigates to that interval.
            Dim fromdate As Date = DateAdd(DateInterval.Day, -1, AppointmentDate)
            Dim enddate As Date = DateAdd(DateInterval.Day, 1, AppointmentDate)

            Dim intervalreq As New TimeInterval
            intervalreq.Start = fromdate.Date
            intervalreq.End = enddate.Date
            Dim aptcol As AppointmentBaseCollection = SchedulerStorage1.GetAppointments(New Date(fromdate.Year, fromdate.Month, fromdate.Day), New Date(enddate.Year, enddate.Month, enddate.Day), True)
            schAppointments.ActiveView.GotoTimeInterval(intervalreq)

            Dim aptfound As Appointment = aptcol.Find(AddressOf FindAppointmentB)
            If Not IsNothing(aptfound) Then
                ' Only the first matching appointment is selected, and any earlier selection is
                ' cleared first.
                schAppointments.SelectedAppointments.Clear()
                schAppointments.ActiveView.SelectAppointment(aptfound)
                If OpenApt Then
                    schAppointments.ShowEditAppointmentForm(aptfound, False)
                End If
            End If
        End Sub


        Public Sub FindSelectedAppointment(ByVal ClientGUID As Guid, ByVal AppointmentDate As Date, ByVal CreateInvoice As Boolean, ByVal OpenApt As Boolean) Implements MPPresenter.IAppointmentBook.FindSelectedAppointment
            ' InFindAppointment is True only while GoToDate runs.
            InFindAppointment = True
            schAppointments.GoToDate(AppointmentDate)
            InFindAppointment = False
            tmpClientGUIDToFind = ClientGUID
            tmpAppointmentDate = AppointmentDate
            Dim fromdate As Date = AppointmentDate
            ' Unlike the overload above, this window starts on the appointment's own day and ends
            ' at midnight on the next day.
            Dim enddate As Date = DateAdd(DateInterval.Day, +1, AppointmentDate)

            Dim intervalreq As New TimeInterval
            intervalreq.Start = fromdate.Date
            intervalreq.End = enddate.Date
            Dim aptcol As AppointmentBaseCollection = SchedulerStorage1.GetAppointments(New Date(fromdate.Year, fromdate.Month, fromdate.Day), New Date(enddate.Year, enddate.Month, enddate.Day), True)
            schAppointments.ActiveView.GotoTimeInterval(intervalreq)

            Dim aptfound As Appointment = aptcol.Find(AddressOf FindAppointmentA)
            If Not IsNothing(aptfound) Then
                schAppointments.SelectedAppointments.Clear()
                schAppointments.ActiveView.SelectAppointment(aptfound)
                If OpenApt Then
                    ' The wait dialog is hidden first so it is not left showing while the edit
                    ' form is open.
                    MainForm.HideNewWaitDialog()
                    schAppointments.ShowEditAppointmentForm(aptfound, False)
                End If
            End If
        End Sub

        Private Function FindAppointmentB(ByVal apt As Appointment) As Boolean
            ' The label key is compared with the location and the resource id with the
            ' practitioner, both converted with CInt. The start must equal the stored date and
            ' time exactly, so a minute's difference means no match.
            If CInt(apt.LabelKey) = tmpLocationID AndAlso CInt(apt.ResourceId) = tmpPractitionerID AndAlso apt.Start = tmpAppointmentDate Then
                Return True
            Else
                Return False
            End If
        End Function

        Private Function FindAppointmentA(ByVal apt As Appointment) As Boolean
            ' Reads the Client custom field and compares its GUID together with the exact start
            ' time.
            If CType(CType(apt, IPersistentObject).CustomFields("Client"), vellaLix.Data.Client).ClientGUID = tmpClientGUIDToFind AndAlso apt.Start = tmpAppointmentDate Then
                Return True
            Else
                Return False
            End If
        End Function

#End Region


#Region "Appointment Book Export/Import "

        Private Sub barbtnitmOutlookExport_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barbtnitmOutlookExport.ItemClick
            Dim MPOutlook As New OutlookSynchroniser
            Dim C As Integer
            ' The calendar path comes from the application settings, and an empty path stops the
            ' export with an error message.
            Dim outlookcalendar As String = My.MyApplication.MPS.OutlookCalendarPath

            If IsDBNull(outlookcalendar) OrElse outlookcalendar = String.Empty Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please select your Outlook Calendar in Options > Outlook before Exporting to Outlook.", _
                                                           "Outlook calendar not selected",
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim currentCursor As Cursor = Cursor.Current

            ' Any answer other than No continues with the export.
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("You are about to Export your Appointments to Outlook.  This process will take considerable time the first time it is run - Please be patient.{0}{0}Do you wish to continue?", vbNewLine), "Export to Outlook", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.No Then
                Try

                    Cursor.Current = Cursors.WaitCursor
                    ' ExportUpdate returns how many appointments it changed. The book is reloaded
                    ' from the presenter only when that count is above zero.
                    C = MPOutlook.ExportUpdate(Me.SchedulerStorage1, My.MyApplication.CurrentUser.UserID, outlookcalendar, My.MyApplication.MPS.OutlookSyncDaysBefore, My.MyApplication.MPS.OutlookSyncDaysAfter)
                    If C > 0 Then
                        presenter.GetAppointments()
                    End If
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Export completed - {0} Appointments updated", C), "Export to Outlook", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                Finally
                    ' The cursor is restored on success and on failure alike.
                    Cursor.Current = currentCursor
                End Try
            End If



        End Sub


#End Region


#Region "State Service"

        Public ReadOnly Property StateSvc() As DevExpress.XtraScheduler.Services.ISchedulerStateService
            Get
                ' The state service is fetched from the scheduler once and cached in _statesvc for
                ' later calls.
                If _statesvc Is Nothing Then
                    _statesvc = CType(schAppointments.GetService(GetType(ISchedulerStateService)), ISchedulerStateService)
                End If
                Return _statesvc
            End Get
        End Property

#End Region



#Region " Reminders Interface Implementation "

        Public Sub CheckForNewAppointments() Implements IAppointmentsReminders.CheckForNewAppointments
            ' The form named "MainForm" must be open in OpenForms, because the call goes straight
            ' to it.
            DirectCast(My.Application.OpenForms.Item("MainForm"), MainForm).CheckForNewAppointments()
        End Sub

        Public ReadOnly Property CountryCode() As String Implements IAppointmentBook.CountryCode
            Get
                ' The country code is taken from whichever SMS helper the SMSHelper property
                ' returns.
                Return SMSHelper.CountryID
            End Get
        End Property

        Public ReadOnly Property SMSHelper() As ISMSHelper Implements IAppointmentBook.SMSHelper, IAppointmentsReminders.SMSHelper
            Get
                ' When no helper is cached, each call builds a new SMSHelper and does not store
                ' it.
                If IsNothing(_smsHelper) Then
                    Return New SMSHelper
                Else
                    Return _smsHelper
                End If

            End Get
        End Property


#End Region

        Private Sub mnuItmDailyApptList_Click(sender As Object, e As EventArgs) Handles mnuItmDailyApptList.Click
            ' The report runs only when a date and a practitioner have been chosen for printing.
            ' The date is passed in yyyy-MM-dd form.
            If Not IsNothing(_apptDayPrintSelectedDate) AndAlso _apptDayPrintPractitionerid <> Nothing Then
                Dim ApptReport As New ApptBook_DailyReport(Format(_apptDayPrintSelectedDate, "yyyy-MM-dd"), _apptDayPrintPractitionerid, _apptDayPractitionerName, SchedulerStorage1)
                ' A per-user layout file under UserFiles\<UserID> replaces the built-in layout
                ' when it exists.
                Dim layoutFile As String = Path.Combine(String.Format("{0}\{1}", My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID), "ApptBook_DailyReport.repx")

                If My.Computer.FileSystem.FileExists(layoutFile) Then
                    ApptReport.LoadLayout(layoutFile)
                End If
                ' The parameters are set after LoadLayout so they apply to whichever layout is in
                ' use.
                ApptReport.Parameters("AppointmentDate").Value = Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")
                ApptReport.Parameters("PractitionerID").Value = _apptDayPrintPractitionerid
                ApptReport.Parameters("PractitionerName").Value = _apptDayPractitionerName

                ApptReport.CreateDocument()

                ApptReport.ShowRibbonPreview()
            End If

        End Sub


        Private Sub mnuItmClientManagementReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItmClientManagementReport.Click

            Dim rptClientManagement As New ClientManagementReport()

            ' The same per-user layout override applies as for the daily report.
            Dim layoutFile As String = Path.Combine(String.Format("{0}\{1}", My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID), "ClientManagementReport.repx")

            If My.Computer.FileSystem.FileExists(layoutFile) Then
                rptClientManagement.LoadLayout(layoutFile)
            End If

            ' With this option off, the report prints nothing when its data source is empty.
            rptClientManagement.ReportPrintOptions.PrintOnEmptyDataSource = False

            rptClientManagement.ShowRibbonPreview()

        End Sub


#Region "Waiting List Interface Implementation"

        Public Property WaitingList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.WaitingList) Implements MPPresenter.IAppointmentBook.WaitingList
            Get
                Return _waitingList
            End Get
            Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.WaitingList))
                ' Setting the collection also rebinds the waiting-list grid, so presenters update
                ' the view only through this setter.
                _waitingList = value
                grdWaitList.DataSource = _waitingList
            End Set
        End Property


        Private Sub gvWaitList_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles gvWaitList.InitNewRow
            gvWaitList.SetFocusedRowCellValue(colID, New Guid)
            ' A new waiting-list row is seeded with an ID and today's date without a time part.
            gvWaitList.SetFocusedRowCellValue(colDateAdded, Today)
        End Sub

        Private Sub gvWaitList_KeyDown(sender As Object, e As KeyEventArgs) Handles gvWaitList.KeyDown
            ' Delete removes the focused row only after OK is chosen. Unlike the remove button,
            ' this path does not save the waiting list.
            If e.KeyCode = Keys.Delete Then
                Dim boxresult As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
                If boxresult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                Else
                    Dim view As GridView = DirectCast(sender, GridView)
                    view.DeleteRow(view.FocusedRowHandle)
                End If
            End If
        End Sub

        Private Sub ddCreateAppointment_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddCreateAppointment.ButtonClick
            ' Negative row handles are not data rows, so nothing happens unless a real row is
            ' focused.
            If gvWaitList.FocusedRowHandle >= 0 Then
                Dim clientguid As Guid = CType(gvWaitList.GetFocusedRowCellValue(colClientGUID), Guid)
                CreateNewAppointment(clientguid, True)
            End If
        End Sub

        Private Sub btnRemoveClient_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnRemoveClient.ButtonClick
            ' The row is removed and the waiting list saved through the presenter at once.
            gvWaitList.DeleteRow(gvWaitList.FocusedRowHandle)
            presenter.SaveWaitList()
        End Sub

        Private Sub gvWaitList_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gvWaitList.ShowingEditor
            Dim view As GridView = DirectCast(sender, GridView)
            ' The client column is editable only on the new-item row, so existing entries keep
            ' their client.
            If view.FocusedColumn.Equals(colClientGUID) AndAlso Not view.IsNewItemRow(view.FocusedRowHandle) Then
                e.Cancel = True
            End If
            Application.DoEvents()
        End Sub

#End Region

#Region " Appointment Reminders Presenter Interface Connection "

        Public Sub RefreshClients() Implements IAppointmentsReminders.RefreshClients
            presenterReminders.GetClients()
        End Sub

        Private Sub ddClient_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddClient.ButtonClick
            ' Button index 1 on the client dropdown reloads the client list through the reminders
            ' presenter.
            If e.Button.Index.Equals(1) Then
                RefreshClients()
            End If
        End Sub

#End Region


        Private Sub barbtnitmPractitionerAvailability_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmPractitionerAvailability.ItemClick
            ' The availability dialog is modal and receives this form. The scheduler refreshes
            ' after the dialog closes so changed hours appear.
            Dim f As New PractitionerSchedule(Me)
            f.ShowDialog()
            schAppointments.RefreshData()
        End Sub

#Region "Practitioner Schedule Interface Connection "

        Public Property ScheduleList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.PractitionerSchedule) Implements IPractitionerSchedule.ScheduleList
            Get
                Return _scheduleList
            End Get
            Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.PractitionerSchedule))
                _scheduleList = value
                ' Rebinding inside BeginUpdate/EndUpdate lets the available-hours storage process
                ' the new source as one change.
                AvailableHoursSchedulerStorage.BeginUpdate()
                AvailableHoursSchedulerStorage.Appointments.DataSource = _scheduleList
                AvailableHoursSchedulerStorage.EndUpdate()
            End Set
        End Property


        ''' <summary>
        ''' One method implements both interfaces and delegates to the schedule presenter.
        ''' </summary>
        Public Sub UpdateSchedule() Implements IPractitionerSchedule.UpdateSchedule, IAppointmentBook.UpdateSchedule
            presenterPractitionerSchedule.UpdateSchedule()
        End Sub

#End Region


    End Class
End Namespace
