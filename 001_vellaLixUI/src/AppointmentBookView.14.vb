' Makes the appointment book scheduler show each practitioner's availability and apply the booking
' rules. For each resource and day, it reads the appointments in AvailableHoursSchedulerStorage to
' set the work time and to draw the all-day header. Time cells outside that work time are then
' shaded grey. Settings in My.MyApplication.MPS and the HideCancelled flag control conflict
' checks, the hiding of cancelled appointments and the confirmation of drags and resizes;
' RefreshData re-runs the appointment filter after the flag changes. Free-time search, iCal or
' Google Calendar export and waiting-list printing each open a dialog and pass its result back
' into the scheduler or an exporter.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.TimeInterval
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports System.Text
Imports System.Drawing.Drawing2D

Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraScheduler.AppointmentLabel

Imports DevExpress.XtraPrintingLinks
Imports vellaLix.Data
Imports Mindscape.Raygun4Net
Imports Mindscape.Raygun4Net.Messages
Imports DevExpress.XtraScheduler.Printing


Namespace vellaLix.UI

Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IAppointmentBook
    Implements MPPresenter.IAppointmentsReminders
    Implements MPPresenter.IPractitionerSchedule

#Region "Handlers / Overrides"

    'Resource Panel Background
    Private Sub schAppointments_QueryWorkTime(sender As Object, e As QueryWorkTimeEventArgs) Handles schAppointments.QueryWorkTime
        'sets each resource work times darker so we can see your availability

        If SchedulerStorage1.Resources Is Nothing Then Exit Sub
        If e.Interval.Start = "1900-1-1" Then Exit Sub

        Dim res As Integer
        Dim _sd As Date
        Dim _ed As Date
        Dim _counter As Integer

        Try
            ' Only integer resource ids can match the ResourceId of availability appointments, so
            ' any other id keeps the scheduler's own work time.
            If Not IsNumeric(e.Resource.Id) Then Exit Sub
            res = CType(e.Resource.Id, Integer)

            ' The query covers one whole day, from midnight to the next midnight; a cell on 3
            ' March at 10:00 searches 3 March 00:00 up to 4 March 00:00.
            _sd = e.Interval.Start.Date
            _ed = DateAdd(DateInterval.Day, 1, e.Interval.Start.Date)

            'add worktime days from availability calendar if it exists.

            _counter = 0

            For Each app As Appointment In AvailableHoursSchedulerStorage.GetAppointments(_sd, _ed, True) 'need to get the recurrences
                ' Object.Equals against the boxed Integer res only matches when ResourceId also
                ' holds an Integer with the same value.
                If app.ResourceId.Equals(res) Then
                    ' Each availability entry becomes a time-of-day span built from its clock
                    ' minutes, so 09:30–17:00 gives 570 to 1020 minutes. An entry that fails here
                    ' is skipped without being counted, and the remaining entries are still added.
                    Try
                        'found an Availability date for the resource
                        e.WorkTimes.Add(
                            New TimeOfDayInterval(
                                TimeSpan.FromMinutes((app.Start.Hour * 60) + app.Start.Minute),
                                TimeSpan.FromMinutes((app.End.Hour * 60) + app.End.Minute)
                            )
                        )
                        ' Counts the spans that were added; a count of zero means the resource has
                        ' no availability on this day.
                        _counter += 1
                    Catch ex As Exception
                        ' failed to add
                    End Try
                End If
            Next

            ' Adding an empty 00:00–00:00 span marks the day as having no working time for this
            ' resource, so the time-cell handler shades all of its cells.
            If _counter = 0 Then
                'failed to add any availability to work time, so must not be available this date for the resource
                e.WorkTimes.Add(
                    New TimeOfDayInterval(
                    TimeSpan.FromHours(0),
                    TimeSpan.FromHours(0)
                    )
                )
            End If

        Catch ex As Exception
            ' Any error is sent to Raygun in the background, tagged with the current user's name,
            ' and work times added before the error stay in place.
            My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
        End Try

    End Sub

    'Conflicting Appointments Block
    Private Sub schAppointments_AllowAppointmentConflicts(sender As Object, e As AppointmentConflictEventArgs) Handles schAppointments.AllowAppointmentConflicts

        ' When the setting is on, clearing every conflict lets any overlap through, and the
        ' cancelled-appointment filtering below is skipped.
        If Not IsNothing(e.Appointment) Then
            'conflicts are ignored altogether if setting enabled
            If My.MyApplication.MPS.AllowConflictingAppointments Then
                e.Conflicts.Clear()
                Exit Sub
            End If
        End If

        'otherwise cancelled appointments do not count as conflicts
        If Not IsNothing(e.Appointment) Then
            ' Rebuilds the conflict list so that only appointments whose AppointmentCancelled
            ' field equals a boxed False remain. For example, 3 conflicts with 1 cancelled leave
            ' 2, and the scheduler still blocks the change.
            Dim apt As Appointment = e.Appointment
            Dim conflistcoll As AppointmentBaseCollection = e.Conflicts
            Dim res As New AppointmentBaseCollection

            For i As Integer = 0 To conflistcoll.Count - 1
                Dim appointmnt As Appointment = conflistcoll(i)
                If appointmnt.CustomFields("AppointmentCancelled").Equals(False) Then
                    res.Add(appointmnt)
                End If
            Next

            ' The list is cleared and then refilled from the kept items; if none are kept, the
            ' change is allowed.
            e.Conflicts.Clear()
            e.Conflicts.AddRange(res)

        End If

    End Sub


    ''' <summary>
    ''' These properties give the presenter the scheduler control and the availability storage
    ''' through IAppointmentBook.
    ''' </summary>
    Private ReadOnly Property Scheduler() As MPPresenter.MPSchedulerControl Implements MPPresenter.IAppointmentBook.schAppointments
        Get
            Return Me.schAppointments
        End Get
    End Property

    Private ReadOnly Property AvailableScheduler() As DevExpress.XtraScheduler.SchedulerStorage Implements MPPresenter.IAppointmentBook.AvailableHoursSchedulerStorage
        Get
            Return AvailableHoursSchedulerStorage
        End Get
    End Property

    ''' <summary>
    ''' Backed by the _InFindAppointment field and shared with the presenter through the interface.
    ''' </summary>
    Public Property InFindAppointment As Boolean Implements MPPresenter.IAppointmentBook.InFindAppointment
        Get
            Return _InFindAppointment
        End Get
        Set(value As Boolean)
            _InFindAppointment = value
        End Set
    End Property

    'Reimplement DayView AllDayArea

    Private Sub schAppointments_CustomDrawDayViewAllDayArea(sender As Object, e As CustomDrawObjectEventArgs) Handles schAppointments.CustomDrawDayViewAllDayArea

        Dim cell As AllDayAreaCell
        Dim res As Integer


        Dim _sd As Date
        Dim _ed As Date
        Dim stb As New StringBuilder
        Dim stb1 As New StringBuilder

        Dim _counter As Integer

        Dim _c1 As Color
        Dim _c2 As Color
        ' Draws each resource's all-day cell from its availability for the day: one line per
        ' location, a colour fill and the joined location abbreviations.
        Try
            'First check whether it's an allday appt
            cell = e.ObjectInfo
            ' Cells with no resource keep the default drawing. A resource id that cannot be cast
            ' to Integer also ends in the catch below, which draws the default.
            If TypeOf CType(cell.Resource, DevExpress.XtraScheduler.Resource).Id Is DevExpress.XtraScheduler.EmptyResourceId Then
                e.DrawDefault()
                e.Handled = True
                Exit Sub
            End If
            res = CType(CType(cell.Resource, DevExpress.XtraScheduler.Resource).Id, Integer)


        Catch ex As Exception
            'we get a empty resource ID on allday appointments
            e.DrawDefault()
            e.Handled = True
            Exit Sub
        End Try


        ' The same one-day window as the work-time query, starting at midnight of the cell's day.
        _sd = cell.Interval.Start.Date
        _ed = DateAdd(DateInterval.Day, 1, _sd)

        _counter = 0
        Try
            For Each app As Appointment In AvailableHoursSchedulerStorage.GetAppointments(_sd, _ed, False)

                If app.ResourceId.Equals(res) Then

                    ' Without a location list nothing is collected, so the cell falls through to
                    ' the "Not Available"/"N/A" text.
                    If _locationList Is Nothing OrElse _locationList.Count <= 0 Then Continue For

                    ' The LabelKey of an availability appointment holds the location id used to
                    ' look up its name, abbreviation and colour.
                    Dim locid As Integer = app.LabelKey
                    Dim loc As Object = _locationList.Lookup(locid)

                    If loc IsNot Nothing Then
                        ''happens when showing only one resource
                        Dim loca As String = DirectCast(loc, Locations).Location

                        ' Lines such as "Main - 9:00 AM > 5:00 PM" are collected in stb. Its only
                        ' use is the length test below; the abbreviations in stb1 are what gets
                        ' drawn.
                        Dim s As String = String.Format("{0} - {1} > {2}", loca, app.Start.ToShortTimeString, app.End.ToShortTimeString)
                        Dim sb1 As String = String.Empty
                        If Not String.IsNullOrEmpty(_locationList.Lookup(locid).LocationAbbreviation) Then
                            sb1 = _locationList.Lookup(locid).LocationAbbreviation
                        End If

                        ' Later entries append "/abbreviation" unless stb1 already contains that
                        ' text, so the abbreviations "N" then "S" give "N/S". An empty
                        ' abbreviation is always contained and adds nothing.
                        If _counter > 0 Then
                            stb.AppendLine()
                            stb.Append(s)
                            If Not stb1.ToString.Contains(sb1) Then
                                stb1.Append("/")
                                stb1.Append(sb1)
                            End If
                            ' The second colour is set only once, from the first later location
                            ' whose colour differs from the first colour.
                            If _c2.Equals(Color.Empty) Then
                                ''load up the colour to the alternate colour 
                                If Not String.IsNullOrEmpty(_locationList.Lookup(locid).LocationColour) Then
                                    ' LocationColour is a string holding an ARGB integer, which is
                                    ' converted and turned into a Color.
                                    Dim c As Color = Color.FromArgb(CType(_locationList.Lookup(locid).LocationColour, Integer))
                                    If _c1 <> c Then _c2 = c
                                End If
                            End If
                        Else
                            stb.Append(s)
                            stb1.Append(sb1)
                            ' The first matched location with a colour sets the main fill colour.
                            If _c1.Equals(Color.Empty) Then
                                ''load up the colour to the core colour
                                If Not String.IsNullOrEmpty(_locationList.Lookup(locid).LocationColour) Then
                                    _c1 = Color.FromArgb(CType(_locationList.Lookup(locid).LocationColour, Integer))
                                End If
                            End If

                        End If

                        _counter += 1

                    End If

                End If
            Next
        Catch ex As Exception
            ' Lookup or drawing errors are shown with the prefix "1 - " to tell them apart from
            ' the other handlers' messages.
            DevExpress.XtraEditors.XtraMessageBox.Show("1 - " & ex.Message)
        End Try

        ' The default cell is drawn first, so the fill and text below are painted over it.
        e.DrawDefault()

        cell.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        Try
            If stb.Length > 0 Then
                Dim r As Resource = cell.Resource
                Dim i As TimeInterval = cell.Interval

                If IsNothing(e.Cache) Then e.Handled = True : Exit Sub
                ' _counter counts matched availability entries, not distinct locations. One entry
                ' gets a solid fill in _c1; two or more get a horizontal gradient from _c1 to _c2
                ' across the content bounds.
                Select Case _counter
                    Case 1
                        e.Cache.FillRectangle(e.Cache.GetSolidBrush(_c1), e.Bounds)
                    Case > 1
                        Dim brush As System.Drawing.Brush = e.Cache.GetGradientBrush(cell.ContentBounds, _c1, _c2, LinearGradientMode.Horizontal)
                        e.Cache.FillRectangle(brush, e.Bounds)
                End Select
                e.Cache.DrawString(stb1.ToString, cell.Appearance.Font, Brushes.DarkGreen, e.Bounds, cell.Appearance.TextOptions.GetStringFormat)
                e.Handled = True
            Else
                ' Cells where no availability was found show "Not Available" in Day view and "N/A"
                ' in any other view.
                Dim s As String
                If _activeView = SchedulerViewType.Day Then
                    s = "Not Available"
                Else
                    s = "N/A"
                End If
                e.Cache.DrawString(s, cell.Appearance.Font, Brushes.DarkRed, e.Bounds, cell.Appearance.TextOptions.GetStringFormat)
                e.Handled = True
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("2 - " & ex.Message)
        End Try


    End Sub

    'Factor Out Cause Called 2 places
    Private Sub ShowFreeTimeForm(Optional ByVal PractitionerID As Integer = 0)
        'Practitioner ID is included in case we need to reintroduce right button click behaviour
        Me.schAppointments.BeginUpdate()
        ' The FreeTime dialog gets both storages and an optional practitioner id, where 0 is
        ' passed when no practitioner is given. On OK, the chosen slot is copied into the
        ' _newAppt* fields and _newApptTimesAreKnown is set before CreateAppointment runs.
        Using myfreeAppointment As New FreeTime(Me.AvailableHoursSchedulerStorage, Me.SchedulerStorage1, PractitionerID)
            If myfreeAppointment.ShowDialog = DialogResult.OK Then

                _newApptTimesAreKnown = True
                _newApptStart = myfreeAppointment.StartTime
                _newApptEnd = myfreeAppointment.EndTime
                _newApptPractitioner = myfreeAppointment.PractitionerID
                _newApptLocation = myfreeAppointment.LocationID

                ' Moves the scheduler to the chosen day so the new appointment opens on its date.
                Me.schAppointments.GoToDate(_newApptStart.Date)

                ' Updates end before CreateAppointment so the scheduler shows the date it has just
                ' moved to.
                Me.schAppointments.EndUpdate()
                Me.schAppointments.CreateAppointment(False, False)
            End If
        End Using
        Me.schAppointments.EndUpdate()
    End Sub
    Private Sub mnuItmFreeTime_Click(sender As Object, e As EventArgs) Handles mnuItmFreeTime.Click
        ' The context menu passes _apptDayPrintPractitionerid, while the ribbon button below
        ' always passes 0.
        ShowFreeTimeForm(_apptDayPrintPractitionerid)
    End Sub

    Private Sub barbtnitmFreeTime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmFreeTime.ItemClick

        ShowFreeTimeForm(0)

    End Sub

    Private Sub SchedulerStorage1_FilterResource(sender As Object, e As PersistentObjectCancelEventArgs)

        ' Applies only when the available-practitioners-only setting is on. In Day view, a
        ' resource stays if it has at least one availability appointment of positive length on
        ' SelectedDate.
        If My.MyApplication.MPS.ShowAvailablePractitionersOnly Then
            If Me.schAppointments.ActiveViewType = SchedulerViewType.Day Then
                Try
                    Dim available As Boolean = False
                    Dim res As Integer = CInt(CType(e.Object, Resource).Id)
                    ' SelectedDate is cut to its date through a yyyy-MM-dd string, and the
                    ' interval runs one day from midnight.
                    Dim interval As New TimeInterval(CDate(SelectedDate.ToString("yyyy-MM-dd")), New TimeSpan(1, 0, 0, 0))

                    For Each app As Appointment In AvailableHoursSchedulerStorage.GetAppointments(interval, False)
                        If app.ResourceId.Equals(res) Then
                            If app.Duration.TotalMinutes > 0 Then
                                available = True
                                Exit For
                            End If
                        End If
                    Next

                    ' Sets both Visible and Cancel from the result. An exception leaves the
                    ' resource as it was.
                    CType(e.Object, Resource).Visible = available
                    e.Cancel = Not available
                Catch ex As Exception
                End Try
            Else
                ' Views other than Day always show every resource.
                CType(e.Object, Resource).Visible = True
            End If
            SchedularVisibilityManager()
        End If

    End Sub


    Private Sub schAppointments_CustomDrawTimeCell(sender As Object, e As CustomDrawObjectEventArgs) Handles schAppointments.CustomDrawTimeCell

        Try

            Dim scb As SchedulerViewCellBase = TryCast(e.ObjectInfo, SchedulerViewCellBase)
            If (scb Is Nothing) OrElse (Not TypeOf scb Is TimeCell) Then Exit Sub
            If CType(scb, TimeCell).Resource Is Nothing Then Exit Sub

            ' IsWorkTime reflects the spans set in QueryWorkTime. Non-work cells get a light grey
            ' background, and because Handled is not set, the default drawing uses that
            ' appearance.
            If Not CType(scb, TimeCell).IsWorkTime Then
                scb.Appearance.BackColor = Color.LightGray
            End If

            Exit Sub

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("3 - " & ex.Message)
        Finally

        End Try

    End Sub

    Private Sub chkShowAvailableOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAvailableOnly.CheckedChanged
        ' While the option is checked, the manual resource list is disabled, and the setting
        ' FilterResource reads is stored.
        Me.ResourcesCheckedListBoxControl1.Enabled = Not chkShowAvailableOnly.Checked
        My.MyApplication.MPS.ShowAvailablePractitionersOnly = chkShowAvailableOnly.Checked
    End Sub

    Private Sub ddPhone_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddPhone.ButtonClick

        ' Phone numbers are fetched for the client GUID of the focused waiting-list row and shown
        ' with that row's display text as the title.
        Dim nos As String = presenter.GetPhoneNos(Me.gvWaitList.GetFocusedRowCellValue(Me.colClientGUID), True)

        Dim dets As String = Me.gvWaitList.GetFocusedRowCellDisplayText(Me.colClientGUID)

        DevExpress.XtraEditors.XtraMessageBox.Show(nos, dets, MessageBoxButtons.OK, MessageBoxIcon.None)

    End Sub

    Private Sub SchedulerStorage1_FilterAppointment(sender As Object, e As PersistentObjectCancelEventArgs) Handles SchedulerStorage1.FilterAppointment

        ' While HideCancelled is set, setting Cancel removes appointments whose
        ' AppointmentCancelled field is True from the view.
        If Me.HideCancelled Then
            If Not IsNothing(CType(e.Object, Appointment).CustomFields) Then
                If CType(CType(e.Object, Appointment).CustomFields("AppointmentCancelled"), Boolean) Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    Private Sub barbtnitmShowCancelled_DownChanged(sender As Object, e As ItemClickEventArgs) Handles barbtnitmShowCancelled.DownChanged
        ' A pressed button shows cancelled appointments. RefreshData re-runs FilterAppointment so
        ' the change appears at once.
        If CType(sender, DevExpress.XtraBars.BarButtonItem).Down Then
            Me.HideCancelled = False
        Else
            Me.HideCancelled = True
        End If
        Me.SchedulerStorage1.RefreshData()
    End Sub

    Private Sub SetAppointmentsLastUpdated()
        ' Looks up the open form named "MainForm" and casts it to MainForm to update its
        ' timestamp.
        CType(My.Application.OpenForms.Item("MainForm"), MainForm).SetAppointmentsLastUpdated()
    End Sub

    Private Sub schAppointments_AppointmentDrop(sender As Object, e As AppointmentDragEventArgs) Handles schAppointments.AppointmentDrop

        ' The drag flag is cleared first, so it resets even when the user declines the change.
        Me.IsDragStarted = False

        ' The confirmation shows the old and new start and end. Any answer other than OK sets
        ' Allow to False, which leaves the appointment where it was.
        If My.MyApplication.MPS.AllowAppointmentChangeConfirmation Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(
                "Continue with Appointment alteration for """ & e.SourceAppointment.Subject & """?" & vbNewLine &
                "Previously:" & vbNewLine &
                "Start: " & e.SourceAppointment.Start.ToString & vbNewLine &
                "End: " & e.SourceAppointment.End.ToString & vbNewLine & vbNewLine &
                "Now:" & vbNewLine &
                "Start: " & e.EditedAppointment.Start.ToString & vbNewLine &
                "End: " & e.EditedAppointment.End.ToString,
                    "Confirm Appointment Change",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Question) <> DialogResult.OK Then
                e.Allow = False

            End If
        End If

    End Sub

    Private Sub schAppointments_AppointmentResized(sender As Object, e As AppointmentResizeEventArgs) Handles schAppointments.AppointmentResized
        ' Works the same way as the drop confirmation, and also marks the event handled when the
        ' resize is refused.
        Me.IsDragStarted = False

        If My.MyApplication.MPS.AllowAppointmentChangeConfirmation Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(
                "Continue with Appointment alteration for """ & e.SourceAppointment.Subject & """?" & vbNewLine &
                "Previously:" & vbNewLine &
                "Start: " & e.SourceAppointment.Start.ToString & vbNewLine &
                "End: " & e.SourceAppointment.End.ToString & vbNewLine & vbNewLine &
                "Now:" & vbNewLine &
                "Start: " & e.EditedAppointment.Start.ToString & vbNewLine &
                "End: " & e.EditedAppointment.End.ToString,
                    "Confirm Appointment Change",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Question) <> DialogResult.OK Then
                e.Allow = False
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub barbtnitmiCalExport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmiCalExport.ItemClick
        ExportToiCal()
    End Sub


    Private Sub ExportToiCal()

        Using frm As New iCalExportForm(Me.schAppointments)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim aptColl As New AppointmentBaseCollection

                ' Collects appointments from 14 days before now to 90 days after, with recurring
                ' occurrences expanded, for one exporter shared by all selected users.
                aptColl = Me.SchedulerStorage1.GetAppointments(Now.AddDays(-14), Now.AddDays(90), True)

                Dim iCE As New MPPresenter.iCalExporter(Me.SchedulerStorage1, aptColl)

                Dim _mydestination As Integer = frm.Destination

                ' Destination 1 is the Google Calendar path. It warns that the calendars will be
                ' cleared and defaults to No; any answer but Yes stops before anything is
                ' exported.
                Select Case _mydestination
                    Case 1
                        Dim _r As DialogResult = XtraMessageBox.Show("IMPORTANT NOTES: " & vbNewLine &
                        "1) This action will clear the Google Calendar for the selected users before uploading Appointments." & vbNewLine &
                        "2) Recurring Meetings are not uploaded." & vbNewLine &
                        "Do you wish to continue?",
                        "Google Calendar Sync", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

                        If _r <> DialogResult.Yes Then Exit Sub
                End Select


                If Not frm.IDList Is Nothing Then

                    ' ExportCount is the number of selected user ids.
                    Me.ExportCount = frm.IDList.Count

                    For Each ID As String In frm.IDList

                        ' Ids arrive as strings and are converted to look up each resource
                        ' caption. DoEvents lets the main form's status bar repaint before each
                        ' export starts.
                        Dim uname As String = CType(Me.SchedulerStorage1.Resources.GetResourceById(CInt(ID)), DevExpress.XtraScheduler.Resource).Caption
                        CType(My.Application.OpenForms.Item("MainForm"), MainForm).statBarLeft.Caption = "Exporting appointments for " & uname

                        Windows.Forms.Application.DoEvents()
                        CType(My.Application.OpenForms.Item("MainForm"), MainForm).SetGoogleSyncInProgress(True)


                        ExportiCalForUserID(CType(ID, Integer), iCE, _mydestination)

                    Next


                End If

            End If

        End Using

    End Sub

    Private Sub ExportiCalForUserID(i As Integer, _ex As MPPresenter.iCalExporter, Destination As Integer)


        Try

            ' The same exporter is reused for each user, so its count and practitioner are reset
            ' before each export.
            _ex.thecount = 0
            _ex.PractitionerID = i

            Dim uname As String = CType(Me.SchedulerStorage1.Resources.GetResourceById(i), DevExpress.XtraScheduler.Resource).Caption

            Select Case Destination

                Case 0 'Desktop

                    ' The desktop file is named after the resource caption with spaces turned into
                    ' underscores, so "Dr A B" becomes Dr_A_B.ics.
                    uname = uname.Replace(" ", "_")
                    _ex.Export(String.Format("{0}\{1}.ics", My.Computer.FileSystem.SpecialDirectories.Desktop, uname))
                Case 1  'GCal

                    ' The Google path does not use the iCal exporter. It builds an MPGCal.Main for
                    ' the practitioner and calls ProcessCal(True). A failure there is reported
                    ' without a message box, and the loop goes on to the next user.
                    If GCalEnabled(i) Then

                        Try

                            Dim _gcal As New MPGCal.Main(i, My.Forms.MainForm, My.MyApplication.logGCal)
                            _gcal.ProcessCal(True)
                        Catch ex As Exception
                            My.Application.ReportException(ex, False)
                        End Try

                    Else

                        DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Google calendar not enabled, or credentials are not entered for user {0}.", uname), "GCal disabled", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
            End Select

        Catch ex As Exception
            ' Any other export error is both shown to the user and reported.
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Error Exporting Calendars{0}{1}", vbNewLine, ex.Message), "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
        End Try

    End Sub


#End Region

    Private Sub btnPrintWaitingList_Click(sender As Object, e As EventArgs) Handles btnPrintWaitingList.Click
        ' Opens a print preview through GetLink only when the grid reports that printing is
        ' available; otherwise it shows the printing-subsystem message from resources.
        If Me.grdWaitList.IsPrintingAvailable Then
            GetLink.ShowPreviewDialog()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

End Class


End Namespace
