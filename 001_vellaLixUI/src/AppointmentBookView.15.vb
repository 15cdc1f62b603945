' Prints the waiting-list grid through a DevExpress printable link with its own header and footer.
' It also fills the quick-view grid with today's appointments and builds a row of per-practitioner
' navigation buttons above the scheduler. Waiting-list edits reach presenter.SaveWaitList when a
' row is updated or the waiting-list panel loses focus. Loading notes, wait-list clients and tasks
' is handed to the presenter objects through the interface methods. Navigation treats a
' practitioner's position among the ShowCalendar rows of Practitioners as the scheduler's resource
' index, and ResetCalendarButtons clears the old buttons before building new ones.
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler

Namespace vellaLix.UI
Partial Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IAppointmentBook, MPPresenter.IAppointmentsReminders, MPPresenter.IPractitionerSchedule

    ''' <summary>
    ''' Builds a landscape A4 link over the waiting-list grid with a new PrintingSystem on each
    ''' call. The remove, phone and create-appointment columns are hidden only while the document is
    ''' generated, so they are left out of the printout. The document is already created when the
    ''' link is returned.
    ''' </summary>
    Private Function GetLink() As DevExpress.XtraPrinting.PrintableComponentLink
        Dim ps As New DevExpress.XtraPrinting.PrintingSystem()
        Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
        Dim lngColumnVisibleIndexRemoveClient As Integer
        Dim lngColumnVisibleIndexPhone As Integer
        Dim lngColumnVisibleIndexCreateAppointment As Integer

        ' The visible positions are saved first because hiding a grid column drops its
        ' VisibleIndex; they are written back after printing so the on-screen layout is unchanged.
        lngColumnVisibleIndexRemoveClient = gvWaitList.Columns(gvWaitList.Columns.IndexOf(colRemoveClient)).VisibleIndex
        lngColumnVisibleIndexPhone = gvWaitList.Columns(gvWaitList.Columns.IndexOf(colPhone)).VisibleIndex
        lngColumnVisibleIndexCreateAppointment = gvWaitList.Columns(gvWaitList.Columns.IndexOf(colCreateAppointment)).VisibleIndex
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colRemoveClient)).Visible = False
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colPhone)).Visible = False
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colCreateAppointment)).Visible = False


        ' Assign the grid to the PrintableComponentLink.
        pcl.Component = grdWaitList
        ' Add a page footer and header.
        AddHandler pcl.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        ' Both handlers run while CreateDocument builds the pages, so they must be attached before
        ' that call.
        AddHandler pcl.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        ' Change the paper size of the document.
        pcl.PaperKind = System.Drawing.Printing.PaperKind.A4

        ' The four margins are all set to 25, and Landscape makes the long side of the A4 sheet
        ' run across the page.
        pcl.Margins.Left = 25
        pcl.Margins.Right = 25
        pcl.Margins.Top = 25
        pcl.Margins.Bottom = 25
        pcl.Landscape = True


        ' Generate the report.
        pcl.CreateDocument()

        ' Making a column visible again places it without its old position, so each saved
        ' VisibleIndex is assigned back to return the column to where it was, for example phone
        ' back to position 2 if it was there before.
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colRemoveClient)).Visible = True
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colPhone)).Visible = True
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colCreateAppointment)).Visible = True
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colCreateAppointment)).VisibleIndex = lngColumnVisibleIndexCreateAppointment
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colPhone)).VisibleIndex = lngColumnVisibleIndexPhone
        gvWaitList.Columns(gvWaitList.Columns.IndexOf(colRemoveClient)).VisibleIndex = lngColumnVisibleIndexRemoveClient

        Return pcl

    End Function

    ''' <summary>
    ''' Draws a bold, centred title with today's date in yyyy-MM-dd form inside a 50-unit-high band
    ''' that spans the full page width.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim strReportHeader As String = "Waiting List" & " - " & Format(Today, "yyyy-MM-dd")
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(strReportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub
    ''' <summary>
    ''' With NumberOfTotal, the format fills {0} with the current page and {1} with the page count,
    ''' giving text such as Page 2 of 5. The rectangle has zero width, so AutoWidth lets each brick
    ''' size itself to its text. Alignment then centres the page number and puts the date brick at
    ''' the near edge.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim reportFooter As String = "Page {0} of {1}"
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        Dim footerRect As New RectangleF(0, 0, 0, e.Graph.Font.Height)

        ' Place a page number in the centre.
        Dim fb As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, reportFooter, Color.Black, footerRect, DevExpress.XtraPrinting.BorderSide.None)
        fb.Alignment = DevExpress.XtraPrinting.BrickAlignment.Center
        fb.AutoWidth = True
        ' Place the current date in the bottom left-hand corner.
        Dim cb As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, String.Empty, Color.Black, footerRect, DevExpress.XtraPrinting.BorderSide.None)
        cb.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near
        cb.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Runs only when the quick-view grid has no rows, and writes the message into the view's
    ''' EmptyRows rectangle.
    ''' </summary>
    Private Sub gvAppointmentsQuickview_CustomDrawEmptyForeground(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvAppointmentsQuickview.CustomDrawEmptyForeground
        Dim message As String = "No appointments"

        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim drawFont As New Font("Tahoma", 8, FontStyle.Regular)
        Dim r As Rectangle = info.ViewRects.EmptyRows

        e.Graphics.DrawString(message, drawFont, Brushes.Black, r)
    End Sub
    ''' <summary>
    ''' Keeps today's appointments in Appts and binds the grid to them. DataMember is cleared so the
    ''' grid binds to the collection itself, and RefreshDataSource makes the grid read the new list.
    ''' </summary>
    Private Sub LoadQuickViewCalendar()

        Appts = LoadQuickViewCalendarForSelectedDate(Today)
        grdAppointmentsQuickview.DataSource = Appts
        grdAppointmentsQuickview.DataMember = String.Empty
        grdAppointmentsQuickview.RefreshDataSource()

    End Sub

    ''' <summary>
    ''' Opens the client record for the focused quick-view appointment through
    ''' MainForm.GetClientView. A negative row handle means no data row is focused, so nothing
    ''' happens.
    ''' </summary>
    Private Sub ddClientNameLink_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles ddClientNameLink.OpenLink
        Try

            If gvAppointmentsQuickview.FocusedRowHandle >= 0 Then
                Dim ClientGUID As Guid = CType(CType(gvAppointmentsQuickview.GetFocusedRow(), DevExpress.XtraScheduler.Appointment).CustomFields("Client"), Client).ClientGUID
                ' The all-ones GUID is handled like a missing client. Assigning Nothing to a Guid
                ' gives Guid.Empty, so the next line exits in both cases. Exceptions from the
                ' casts or the form lookup are caught below and go no further.
                If ClientGUID.ToString = "11111111-1111-1111-1111-111111111111" Then ClientGUID = Nothing
                If ClientGUID = Nothing OrElse ClientGUID = Guid.Empty Then Exit Sub
                CType(My.Application.OpenForms("MainForm"), MainForm).GetClientView(ClientGUID, False)
            End If

        Catch ex As Exception
            Dim strTest As String = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Leaving the waiting-list dock panel saves whatever was entered there.
    ''' </summary>
    Private Sub dockPanelWaitingList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dockPanelWaitingList.Leave
        SaveWaitList()
    End Sub
    ''' <summary>
    ''' PostEditor pushes a value still open in a cell editor into its row, so the presenter saves
    ''' it too. If posting throws, the error is ignored and the save still runs.
    ''' </summary>
    Private Sub SaveWaitList()
        Try
            gvWaitList.PostEditor()
        Catch ex As Exception
        End Try
        presenter.SaveWaitList()
    End Sub

    ''' <summary>
    ''' Button index 1 deletes the note. Every other index, including 0, opens it for editing.
    ''' </summary>
    Private Sub ddNoteDetails_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddNoteDetails.ButtonClick

        Select Case e.Button.Index
            Case 1  'Delete
                DeleteNote()
            Case Else  'Edit
                NoteEdit()
        End Select


    End Sub

    ''' <summary>
    ''' Does nothing until a presenter is assigned. After the notes are fetched, MainForm refreshes
    ''' its status and notes display.
    ''' </summary>
    Public Sub LoadNotes() Implements MPPresenter.IAppointmentBook.LoadNotes
        If Not IsNothing(presenter) Then
            presenter.GetNotes()
            MainForm.UpdateStatusAndNotesPostSQLCheck()
        End If
    End Sub
    ''' <summary>
    ''' Unlike LoadNotes, there is no null check, so presenterReminders must already be set.
    ''' </summary>
    Public Sub LoadWaitListClients() Implements MPPresenter.IAppointmentsReminders.LoadWaitListClients
        presenterReminders.GetClients()
    End Sub

    ''' <summary>
    ''' Needs presenter to be set before it is called.
    ''' </summary>
    Public Sub LoadTasks() Implements MPPresenter.IPractitionerSchedule.LoadTasks
        presenter.GetTasks()
    End Sub


    ''' <summary>
    ''' Reminders form; its close handler moves the scheduler to the appointment the user opened
    ''' from it.
    ''' </summary>
    Private WithEvents ApptReminderFrm As AppointmentRemindersView

    ''' <summary>
    ''' The handler detaches itself first, so it runs once per attachment. It only looks up the
    ''' appointment when the form left an OpenApt with a Client field, using that client's GUID and
    ''' the appointment's start time.
    ''' </summary>
    Private Sub ApptReminderFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        RemoveHandler ApptReminderFrm.FormClosed, AddressOf ApptReminderFrm_FormClosed
        If Not IsNothing(ApptReminderFrm.OpenApt) AndAlso Not IsNothing(ApptReminderFrm.OpenApt.CustomFields("Client")) Then
            FindSelectedAppointment(DirectCast(ApptReminderFrm.OpenApt.CustomFields("Client"), Client).ClientGUID, ApptReminderFrm.OpenApt.Start, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Each reminder alert detaches SchedulerStorage1_AppointmentChanging from the storage.
    ''' RemoveHandler has no effect if that handler is not attached.
    ''' </summary>
    Private Sub SchedulerStorage1_ReminderAlert(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.ReminderEventArgs) Handles SchedulerStorage1.ReminderAlert


        RemoveHandler SchedulerStorage1.AppointmentChanging, AddressOf SchedulerStorage1_AppointmentChanging

    End Sub

    ''' <summary>
    ''' Auto-implemented flag exposed to the presenter through IAppointmentBook.
    ''' </summary>
    Public Property TimeChecked As Boolean Implements MPPresenter.IAppointmentBook.TimeChecked

    ''' <summary>
    ''' After OK, takes the storage's appointments from 14 days before now to 90 days after now. It
    ''' hands them with the storage to an iCalExporter for the practitioner in
    ''' _apptDayPrintPractitionerid. Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub mnuItmUploadWebCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuItmUploadWebCal.Click
        Dim lResult As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("This action will upload the Appointment Book entries for the selected Practitioner to their nominated Google Calendar account." & vbCrLf & "Do you wish to continue", "Upload Appointments to Google", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If lResult = Windows.Forms.DialogResult.OK Then

            Dim AptSelection As AppointmentBaseCollection = New AppointmentBaseCollection
            AptSelection = SchedulerStorage1.GetAppointments(Now.AddDays(-14), Now.AddDays(90), True)
            Dim Exporter As vellaLix.MPPresenter.iCalExporter = New MPPresenter.iCalExporter(SchedulerStorage1, AptSelection)
            ExportiCalForUserID(_apptDayPrintPractitionerid, Exporter, 1)

        End If

    End Sub

    ''' <summary>
    ''' After a sync, reloads appointments and outstanding-balance data, then repaints the
    ''' scheduler.
    ''' </summary>
    Public Sub SyncCompleted()
        ReloadAppointments()
        ReloadOutstandingBalanceInfo()
        schAppointments.Refresh()
    End Sub
    Private Sub chkShowFilterRow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowFilterRow.CheckedChanged
        gvWaitList.OptionsView.ShowAutoFilterRow = chkShowFilterRow.Checked
    End Sub

    ''' <summary>
    ''' Picks each cell's editor by column Name. On the new-item row, the create-appointment, remove
    ''' and phone columns get disabled editors while the client column gets the active picker.
    ''' Existing rows get the reverse, so a client can only be picked when adding a row, and the
    ''' action buttons work only on saved rows.
    ''' </summary>
    Private Sub gvWaitList_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvWaitList.CustomRowCellEdit
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.Column.Name = "colCreateAppointment" Then
            If View.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = ddCreateAppointmentDisabled
            Else
                e.RepositoryItem = ddCreateAppointment
            End If
        End If
        If e.Column.Name = "colRemoveClient" Then
            If View.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = btnRemoveClientDisabled
            Else
                e.RepositoryItem = btnRemoveClient
            End If
        End If

        If e.Column.Name = "colPhone" Then
            If View.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = ddPhoneDisabled
            Else
                e.RepositoryItem = ddPhone
            End If
        End If
        If e.Column.Name = "colClientGUID" Then
            If View.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = ddClient
            Else
                e.RepositoryItem = ddClientDisabled
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button's Tag holds the practitioner id set in PractitionerNavButtonLoad; the Reset
    ''' button uses btnReset_Click instead.
    ''' </summary>
    Private Sub PractitionerNavigate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lSenderTag As Integer = CInt(CType(sender, SimpleButton).Tag)
        NavigateToPractitioner(lSenderTag)

    End Sub
    ''' <summary>
    ''' Counts only ShowCalendar rows, and uses the count at the match as the resource index,
    ''' showing that resource alone. For example, if the calendar ids in order are 7, 3 and 9,
    ''' clicking 9 gives index 2. If no id matches, the view is left as it is. Equals compares boxed
    ''' values, so the field must hold an Integer to match the tag.
    ''' </summary>
    Private Sub NavigateToPractitioner(ByVal lSenderTag As Integer)
        Dim lCount As Integer = 0
        For Each lRecord As ViewRecord In Practitioners

            If CBool(lRecord("ShowCalendar")) Then
                If lRecord("CalendarVisibilityPractitionerID").Equals(lSenderTag) Then
                    'navigate to this practitioner
                    schAppointments.ActiveView.ResourcesPerPage = 1
                    schAppointments.ActiveView.FirstVisibleResourceIndex = lCount
                    Exit Sub
                End If
                lCount = lCount + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns the number of resources the scheduler should show per page. When buttons are shown
    ''' this is the calendar practitioners plus one for Reset. When buttons are hidden it is the
    ''' practitioner total, 0 when the storage has no resources, and 1 after an error.
    ''' </summary>
    Private Function PractitionerNavButtonLoad() As Integer


        Dim lTmpItem As LayoutControlItem
        Dim lCountCalendarPractitioners As Integer = 0
        Dim lCountCalendarPractitionersTotal As Integer = 0
        Dim lUseInitialsOnly As Boolean = False

        Try
            If SchedulerStorage1.Resources.Items.Count > 0 Then


                ' The first pass only counts the practitioners shown on the calendar, which
                ' decides the label style below.
                For Each lrecord As ViewRecord In Practitioners
                    If CBool(lrecord("ShowCalendar")) Then
                        lCountCalendarPractitionersTotal += 1

                        '1st count visible calendar prac's
                    End If
                Next

                ' When the setting turns buttons off, the group is hidden and no buttons are
                ' created, but the count is still returned for the page size.
                If Not My.MyApplication.MPS.ShowCalendarButtons Then
                    Me.PracBtnGrp.HideToCustomization()
                    Return lCountCalendarPractitionersTotal
                Else
                    Me.PracBtnGrp.RestoreFromCustomization()

                End If

                'may not need
                Me.SchLayoutControl.SuspendLayout()
                Me.PracBtnGrp.Padding = New DevExpress.XtraLayout.Utils.Padding(1)

                ' With 11 or more calendar practitioners, labels shrink to the first initial plus
                ' last name; with 10 or fewer, full names are used.
                If lCountCalendarPractitionersTotal > 10 Then lUseInitialsOnly = True
                For Each lrecord As ViewRecord In Practitioners
                    If CBool(lrecord("ShowCalendar")) Then


                        'Display each practitioner
                        Dim lsbtn As New SimpleButton


                        'add a layout
                        lTmpItem = Me.PracBtnGrp.AddItem(New LayoutControlItem With {.Name = "ctl" & CStr(lrecord("CalendarVisibilityPractitionerID")).ToString})
                        ' The button Name and Tag both come from the practitioner id, and the Tag
                        ' is what PractitionerNavigate_Click reads.
                        With lsbtn
                            .Name = "btn" & CStr(lrecord("CalendarVisibilityPractitionerID"))
                            If lUseInitialsOnly Then
                                .Text = String.Format("{0} {1}", Strings.Left(CStr(lrecord("UserFirstName")), 1), CStr(lrecord("UserLastName")))
                            Else
                                .Text = CStr(lrecord("CalendarPractitionerFullName")).ToString
                            End If

                            .Tag = lrecord("CalendarVisibilityPractitionerID")
                        End With

                        With lTmpItem
                            .Padding = New DevExpress.XtraLayout.Utils.Padding(1)
                            .Control = lsbtn
                            .TextVisible = False
                            .Text = .Name
                            .Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            .CustomizationFormText = .Name
                        End With

                        AddHandler lsbtn.Click, AddressOf PractitionerNavigate_Click

                        lCountCalendarPractitioners += 1

                    End If
                Next


                ' Empty-space items are removed so the buttons fill the row. The loop runs
                ' backwards so a removal does not shift items it has not reached yet.
                For lLoop As Integer = Me.PracBtnGrp.Items.Count - 1 To 0 Step -1
                    If TypeOf (Me.PracBtnGrp.Items.Item(lLoop)) Is DevExpress.XtraLayout.EmptySpaceItem Then
                        Dim lemppracspace As DevExpress.XtraLayout.LayoutControlItem = CType(Me.PracBtnGrp.Items.Item(lLoop), DevExpress.XtraLayout.LayoutControlItem)
                        Me.PracBtnGrp.Remove(lemppracspace)
                    End If

                Next


                ' Reset always comes last. Its Tag records how many practitioner buttons were
                ' added before it.
                lTmpItem = Me.PracBtnGrp.AddItem(New LayoutControlItem With {.Name = "ctlReload"})
                Dim lResetBtn As New SimpleButton With {.Name = "btnReset", .Text = "Reset", .Tag = lCountCalendarPractitioners}

                With lTmpItem
                    .Padding = New DevExpress.XtraLayout.Utils.Padding(1)
                    .Control = lResetBtn
                    .TextVisible = False
                    .Text = .Name
                    .Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    .CustomizationFormText = .Name
                End With

                AddHandler lResetBtn.Click, AddressOf btnReset_Click

                ' Reset is included in the count so the width is shared by every button in the
                ' group.
                lCountCalendarPractitioners += 1


                'Resize to fit available space.
                For Each item As LayoutItem In Me.PracBtnGrp.Items
                    ' Each item gets an equal share of the layout's client width. For example, 900
                    ' pixels with four practitioners plus Reset gives 900 / 5 = 180 each, and CInt
                    ' rounds any fractional share.
                    item.Width = CInt(SchLayoutControl.ClientSize.Width / lCountCalendarPractitioners)
                Next


                Me.SchLayoutControl.ResumeLayout()
            End If
            Return lCountCalendarPractitioners
        Catch ex As Exception
            ' On failure, the message is shown and 1 is returned, so the caller shows one resource
            ' per page.
            DevExpress.XtraEditors.XtraMessageBox.Show("PractionerNavButtonLoad Error " & ex.Message)
            Return 1
        End Try
    End Function

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'force a refresh of practitioners, and move the control(Send from main form if we have it)
        ResetCalendarButtons()
    End Sub
    ''' <summary>
    ''' Scheduler repaints are held while practitioners are refetched and colour preferences are
    ''' applied. The old buttons are cleared before new ones load, otherwise they would pile up, and
    ''' the page size is then set from the new button count.
    ''' </summary>
    Private Sub ResetCalendarButtons()
        schAppointments.BeginUpdate()
        presenter.GetPractitioners()
        SetVisibleCalendars_UpdateColourPrefs()
        PractitionerNavButtonClear()
        Dim navcount As Integer = PractitionerNavButtonLoad()
        schAppointments.ActiveView.ResourcesPerPage = navcount
        schAppointments.EndUpdate()

    End Sub
    ''' <summary>
    ''' When calendar buttons are turned off, the group is left untouched. Otherwise every layout
    ''' item holding a SimpleButton, Reset included, is removed from its group, and its control is
    ''' removed from the layout control.
    ''' </summary>
    Private Sub PractitionerNavButtonClear()
        'Get rid of previous controls
        If Not My.MyApplication.MPS.ShowCalendarButtons Then Exit Sub

        Me.SchLayoutControl.SuspendLayout()

        For lLoop As Integer = Me.PracBtnGrp.Items.Count - 1 To 0 Step -1

            If TypeOf (Me.PracBtnGrp.Items.Item(lLoop)) Is DevExpress.XtraLayout.LayoutControlItem Then
                Dim TmpLayout As DevExpress.XtraLayout.LayoutControlItem = CType(Me.PracBtnGrp.Items.Item(lLoop), DevExpress.XtraLayout.LayoutControlItem)
                If TypeOf (TmpLayout.Control) Is SimpleButton Then
                    TmpLayout.Parent.Remove(TmpLayout)
                    Me.SchLayoutControl.Controls.Remove(TmpLayout.Control)

                End If
            End If
        Next
        Me.SchLayoutControl.ResumeLayout()
        SchLayoutControl.Refresh()
    End Sub

    ''' <summary>
    ''' Every committed row change saves the whole waiting list through the presenter.
    ''' </summary>
    Private Sub gvWaitList_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gvWaitList.RowUpdated
        presenter.SaveWaitList()
    End Sub

    ''' <summary>
    ''' Rebinds to a newly loaded list for today on every layout pass of the panel. Unlike
    ''' LoadQuickViewCalendar, it does not keep that list in Appts.
    ''' </summary>
    Private Sub dockPanelQuickView_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles dockPanelQuickView.Layout
        grdAppointmentsQuickview.DataSource = LoadQuickViewCalendarForSelectedDate(Today)
    End Sub

    ''' <summary>
    ''' Ctrl+1 to Ctrl+6 jump 7 to 42 days, that is one to six weeks, from the start of the selected
    ''' interval. For example, Ctrl+3 from a Monday lands on the Monday three weeks later.
    ''' SuppressKeyPress keeps the key from reaching the scheduler, and other keys pass through
    ''' unchanged.
    ''' </summary>
    Private Sub schAppointments_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles schAppointments.KeyDown
        If e.Control = True Then
            If e.KeyCode = Keys.D1 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 7, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
            If e.KeyCode = Keys.D2 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 14, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
            If e.KeyCode = Keys.D3 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 21, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
            If e.KeyCode = Keys.D4 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 28, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
            If e.KeyCode = Keys.D5 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 35, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
            If e.KeyCode = Keys.D6 Then
                schAppointments.GoToDate(DateAdd(DateInterval.Day, 42, schAppointments.SelectedInterval.Start))
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only stores the checked state in the application's DisplayWorkHoursOnly setting; nothing
    ''' here changes the scheduler view directly.
    ''' </summary>
    Private Sub SwitchShowWorkTimeOnlyItem1_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SwitchShowWorkTimeOnlyItem1.CheckedChanged

        My.MyApplication.MPS.DisplayWorkHoursOnly = CType(sender, DevExpress.XtraBars.BarCheckItem).Checked


    End Sub

End Class
End Namespace
