' Implements the task, incoming-SMS, online-booking, reminder, holiday-caption, daily-list email,
' quote-linking and secure-message parts of the appointment book form, mostly by reacting to grid,
' scheduler and menu events and passing the work to the presenter, dialogs or reports. Task grids
' go through one path: a NewTaskView is opened by CreateEditTasks, and the presenter refreshes the
' task lists only when that dialog returns OK. The task tooltip handler keeps the last hovered
' cell in lastRowHandle, lastColumn and ttInfo between calls, and the drag and resize handlers
' share IsDragStarted and changeMethod. Layout-upgrade handlers rewind and restore stored default
' layout streams. A FileSystemWatcher raises events off the UI thread, and those events are
' marshalled back through Invoke before the presenter is asked to reload incoming secure messages.
#Region " Imports "

Imports vellaLix.MPPresenter
Imports System.IO
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports vellaLix.MPData
Imports DevExpress.XtraPrinting
Imports vellaLix.MPPresenter.ApplicationEnums
Imports System.Text.RegularExpressions

Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid


Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors
Imports BelteZa
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars.Alerter
Imports System.Globalization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraNavBar
Imports MPPresenter.uCore
Imports DevExpress.XtraCharts
Imports DevExpress.Schedule
Imports System.Net.Mail

#End Region

Namespace vellaLix.UI
    ''' <summary>
    ''' Manages appointment events 
    ''' </summary>
    ''' <remarks>
    ''' The calendar control handles most events with in itself so we only need to display, edit and save details
    ''' </remarks>
    Partial Public Class AppointmentBookView
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Class Interface "

        Implements IAppointmentBook
        Implements IAppointmentsReminders
        Implements IPractitionerSchedule

#Region " Private Members "

#End Region

#Region " Private Methods "
        ''' <summary>
        ''' The alert's Tag must be a string array of at least three items: item 0 is upper-cased
        ''' into the caption, item 1 is the message heading and item 2 is the details text; a
        ''' shorter array throws IndexOutOfRangeException.
        ''' </summary>
        Private Sub EmailNotification_AlertClick(sender As Object, e As AlertClickEventArgs) Handles SendEmailAlertControl.AlertClick
            Dim info As String() = e.Info.Tag
            XtraMessageBox.Show($"{info(1)}{vbCrLf}{vbCrLf}{vbCrLf}Details:{vbCrLf}{vbCrLf}{info(2)}", $"E-mail Notifier ({info(0).ToUpper})", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region
#Region "Tasks"


        ''' <summary>
        ''' A task form built without a GUID goes through the same dialog path as an edited task, so
        ''' saving a new task refreshes the lists in the same way.
        ''' </summary>
        Private Sub btnTaskNew_Click(sender As Object, e As EventArgs) Handles btnTaskNew.Click
            Dim frmNewTask As New NewTaskView
            CreateEditTasks(frmNewTask)
        End Sub
        ''' <summary>
        ''' The form is built around the TaskGUID of the grid's focused row, so the caller must make
        ''' sure the intended row is focused first.
        ''' </summary>
        Private Function GetSelectedTask(ByVal gv As GridView) As NewTaskView
            Dim taskGUID As Guid = gv.GetFocusedRowCellValue("TaskGUID")
            Return New NewTaskView(taskGUID)
        End Function
        Private Sub ProcessTask(ByVal gv As GridView)
            Dim frmTask As NewTaskView = GetSelectedTask(gv)
            CreateEditTasks(frmTask)

        End Sub
        ''' <summary>
        ''' Shared by the new and edit paths: presenter.UpdateTasks runs only on DialogResult.OK, so
        ''' a cancelled dialog leaves both task grids as they were.
        ''' </summary>
        Private Sub CreateEditTasks(ByVal frmNewTask As NewTaskView)
            frmNewTask.StartPosition = FormStartPosition.CenterScreen
            If frmNewTask.ShowDialog = DialogResult.OK Then
                presenter.UpdateTasks()
            End If

        End Sub

        ''' <summary>
        ''' One handler serves both task grids; the sender is the view that was double-clicked, so
        ''' that view's focused row decides which task opens.
        ''' </summary>
        Private Sub gvTasks_DoubleClick(sender As Object, e As EventArgs) Handles gvClientTasks.DoubleClick, gvMyTasks.DoubleClick
            Dim gv As GridView = sender
            ' CalcHitInfo expects coordinates relative to the grid control, so the screen mouse
            ' position is converted first; double-clicks on headers or empty space fall outside a
            ' row and do nothing.
            Dim p As Point = gv.GridControl.PointToClient(Control.MousePosition)
            Dim hInfo As GridHitInfo = gv.CalcHitInfo(p)
            If hInfo.InRow Or hInfo.InRowCell Then
                ProcessTask(gv)
            End If

        End Sub


        ''' <summary>
        ''' Supplies tooltips for both task grids, always showing the Message column of the hovered
        ''' row. ttInfo is reset on each call and rebuilt only when the hovered cell differs from
        ''' lastRowHandle and lastColumn, so while the mouse stays on one cell e.Info is left unset.
        ''' </summary>
        Private Sub ToolTipController1_GetActiveObjectInfo(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo

            ' Tooltips are suppressed entirely while a popup menu is open.
            If StateSvc.IsPopupMenuOpened Then
                e.Info = Nothing
                Exit Sub
            End If

            ' The handler only fills e.Info when nothing has supplied it yet, and only for
            ' grdClientTasks and grdMyTasks.
            If e.Info Is Nothing AndAlso e.SelectedControl Is grdClientTasks Then
                ttInfo = Nothing
                Dim view As GridView = TryCast(grdClientTasks.FocusedView, GridView)
                Dim info As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
                If info.InRowCell Then
                    If Not (info.RowHandle = lastRowHandle AndAlso info.Column Is lastColumn) Then


                        lastRowHandle = info.RowHandle
                        lastColumn = info.Column
                        ' The text comes from colMessage whatever column is under the mouse, so
                        ' every cell of row 3 shows row 3's message.
                        Dim text As String = view.GetRowCellDisplayText(info.RowHandle, colMessage)
                        ' The id joins the row handle and the column name, so row 3 gives "3 - "
                        ' followed by that column's Name; a different id per cell makes the
                        ' controller treat each cell as a new object.
                        Dim id As String = String.Format("{0} - {1}", info.RowHandle, info.Column.Name)
                        ttInfo = New ToolTipControlInfo(id, text)
                    End If
                End If


                If ttInfo IsNot Nothing Then
                    e.Info = ttInfo
                    Return
                End If
            ElseIf e.Info Is Nothing AndAlso e.SelectedControl Is grdMyTasks Then
                ' Same steps as the client-tasks branch, sharing the same last-cell fields.
                ttInfo = Nothing
                Dim view As GridView = TryCast(grdMyTasks.FocusedView, GridView)
                Dim info As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
                If info.InRowCell Then
                    If Not (info.RowHandle = lastRowHandle AndAlso info.Column Is lastColumn) Then

                        lastRowHandle = info.RowHandle
                        lastColumn = info.Column
                        Dim text As String = view.GetRowCellDisplayText(info.RowHandle, colMessage)
                        Dim id As String = String.Format("{0} - {1}", info.RowHandle, info.Column.Name)
                        ttInfo = New ToolTipControlInfo(id, text)
                    End If
                End If


                If ttInfo IsNot Nothing Then
                    e.Info = ttInfo
                End If
            End If
        End Sub
        ''' <summary>
        ''' Confirmation comes before anything else, so Cancel leaves the task untouched.
        ''' </summary>
        Private Sub repobtnDelete_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repobtnDelete.ButtonClick


            If XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) <> DialogResult.OK Then Exit Sub

            ' While editing, the in-place ButtonEdit is hosted by the GridControl, so its Parent's
            ' Name tells which task grid raised the click; clicks from any other host are ignored.
            Dim deleteSource As ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim senderName As String = deleteSource.Parent.Name
            If senderName = grdClientTasks.Name OrElse senderName = grdMyTasks.Name Then
                Dim gv = CType(DirectCast(deleteSource.Parent, GridControl).DefaultView, GridView)
                ' The task to delete is the focused row of that grid's DefaultView, identified by
                ' TaskGUID.
                Dim taskGUID As Guid = gv.GetFocusedRowCellValue("TaskGUID")
                presenter.DeleteTask(taskGUID)
            End If

        End Sub

        ''' <summary>
        ''' Uses the same parent-grid check as delete, then opens the focused task through
        ''' ProcessTask.
        ''' </summary>
        Private Sub repobtnOpen_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repobtnOpen.ButtonClick
            Dim taskSource As ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim senderName As String = taskSource.Parent.Name
            If senderName = grdClientTasks.Name OrElse senderName = grdMyTasks.Name Then
                Dim gv = CType(DirectCast(taskSource.Parent, GridControl).DefaultView, GridView)
                ProcessTask(CType(gv, GridView))
            End If
        End Sub
#End Region
#Region " SMS Received "

        ''' <summary>
        ''' Any item clicked in this context menu runs the same completion prompt.
        ''' </summary>
        Private Sub mnuIncomingSMS_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuIncomingSMS.ItemClicked
            Call ProcessIncomingSMS()

        End Sub

        ''' <summary>
        ''' Answering No changes nothing; Yes sets Completed on the focused row's bound Task and
        ''' then calls presenter.UpdateIncomingSMS.
        ''' </summary>
        Private Sub ProcessIncomingSMS()
            Dim msg As String = "Are you sure you want to mark this Reply Message 'Completed'?"
            Dim dr As DialogResult = XtraMessageBox.Show(msg, "Confirm Action", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                ' GetRow returns the bound Task object itself, so the Completed flag is set on the
                ' data the grid is showing.
                Dim task As vellaLix.Data.Task = gvIncomingSMS.GetRow(gvIncomingSMS.FocusedRowHandle)
                task.Completed = True
                presenter.UpdateIncomingSMS()

            End If

        End Sub

        ''' <summary>
        ''' The context menu opens only when the right-click lands inside a data row.
        ''' </summary>
        Private Sub gvIncomingSMS_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles gvIncomingSMS.PopupMenuShowing
            If e.HitInfo.InRow Then
                e.Allow = True
            Else
                e.Allow = False
            End If
        End Sub

        ''' <summary>
        ''' The in-grid button and btnCompleted both lead to the same confirmation prompt.
        ''' </summary>
        Private Sub repobtnCompleted_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repobtnCompleted.ButtonClick, btnCompleted.ButtonClick
            ProcessIncomingSMS()
        End Sub

        ''' <summary>
        ''' Raised when a restored layout's version differs; the stored default stream is rewound
        ''' first because an earlier read leaves it at its end, and restoring from there would read
        ''' nothing.
        ''' </summary>
        Private Sub DockManager1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles DockManager1.LayoutUpgrade
            _defaultLayout.Position = 0
            DockManager1.RestoreLayoutFromStream(_defaultLayout)
        End Sub


        ''' <summary>
        ''' Opens the focused online booking in the scheduler, choosing the lookup by the row's
        ''' status ID.
        ''' </summary>
        Private Sub btnProcess_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnProcess.ButtonClick

            Dim statusID As Object = gvOnlineBookings.GetFocusedRowCellValue(colOnlineBookingStatusID)


            ' Status 2 is looked up by a fixed Guid and the appointment time; any other status is
            ' looked up by location ID, practitioner ID and time. Both calls pass the same two
            ' trailing flags.
            If statusID.Equals(2) Then
                'this a Processed item
                FindSelectedAppointment(New Guid("99999999-9999-9999-9999-999999999999"), CDate(gvOnlineBookings.GetFocusedRowCellValue(colAppointmentTime)), False, True)

            Else
                FindSelectedAppointment(CInt(gvOnlineBookings.GetFocusedRowCellValue(colLocationID)), CInt(gvOnlineBookings.GetFocusedRowCellValue(colPractitionerID1)), CDate(gvOnlineBookings.GetFocusedRowCellValue(colAppointmentTime)), False, True)

            End If

        End Sub


#End Region
#Region " Reminder "

        ''' <summary>
        ''' Reminders are narrowed to the current user before the custom window is shown. The loop
        ''' runs backwards so RemoveAt never shifts items that are still to be checked: with three
        ''' items, removing index 2 leaves 0 and 1 in place. Empty resources and other users'
        ''' appointments are dropped.
        ''' </summary>
        Private Sub schAppointments_RemindersFormShowing(sender As Object, e As RemindersFormEventArgs) Handles schAppointments.RemindersFormShowing
            ' Filter Reminder per Practitioner

            ' iterate through the Reminders and leave only those with the appropriate Custom Field Values
            For i As Integer = e.AlertNotifications.Count - 1 To 0 Step -1
                ' Check if we have reminder for non-selected user.
                If e.AlertNotifications.Item(i).ActualAppointment.ResourceId Is ResourceEmpty.Id OrElse CInt(e.AlertNotifications.Item(i).ActualAppointment.ResourceId) <> My.Application.CurrentUser.UserID Then
                    ' If reminder is found for non-selected staff or contact,
                    ' just remove reminder from the collection
                    e.AlertNotifications.RemoveAt(i)
                End If
            Next

            AddHandler SchedulerStorage1.AppointmentChanging, AddressOf SchedulerStorage1_AppointmentChanging

            ' Check if reminders are present.
            If e.AlertNotifications.Count <= 0 Then
                ' With nothing left after filtering, marking the event handled stops the built-in
                ' reminders form, so no window appears.
                e.Handled = True
                Exit Sub
            End If

            ' A custom form replaces the built-in one. FormClosed is hooked before OnReminderAlert
            ' so that closing the form reaches ApptReminderFrm_FormClosed, and Handled is set
            ' afterwards so the scheduler does not show its own form as well.
            ApptReminderFrm = New AppointmentRemindersView(sender)
            ApptReminderFrm.TopMost = True
            Dim handled = New ReminderEventArgs(e.AlertNotifications)
            AddHandler ApptReminderFrm.FormClosed, AddressOf ApptReminderFrm_FormClosed

            ApptReminderFrm.OnReminderAlert(handled)
            e.Handled = True
        End Sub

#End Region
#Region " Appointment Calendar To Do's "

        ''' <summary>
        ''' Only headers whose date matches a Holiday in WorkDays get a new caption, holiday name
        ''' then short date; every other header keeps its default text.
        ''' </summary>
        Private Sub schAppointments_CustomDrawDayHeader(sender As Object, e As DevExpress.XtraScheduler.CustomDrawObjectEventArgs) Handles schAppointments.CustomDrawDayHeader
            Dim TodayHeader As SchedulerHeader = TryCast(e.ObjectInfo, SchedulerHeader)
            If Not TodayHeader Is Nothing Then
                ' Only the date part of the header's start time is passed for matching.
                Dim hol = FindHoliday2(TodayHeader.Interval.Start.Date)
                If Not hol Is Nothing Then
                    TodayHeader.Caption = $"{hol.DisplayName}, {hol.Date.ToShortDateString}"
                End If
            End If
        End Sub

        ''' <summary>
        ''' A thin wrapper over WorkDays.IsHoliday for the given date.
        ''' </summary>
        Private Function FindHoliday([date] As Date) As Boolean
            Return schAppointments.WorkDays.IsHoliday([date])
        End Function

        ''' <summary>
        ''' Scans WorkDays in order and skips entries that are not Holiday; the first holiday whose
        ''' Date equals the argument wins, so two holidays on one date show the earlier one, and
        ''' Nothing is returned when none match.
        ''' </summary>
        Private Function FindHoliday2([date] As Date) As Holiday
            Dim wrkday As WorkDay
            For Each wrkday In schAppointments.WorkDays
                If TypeOf wrkday Is Holiday Then
                    Dim hol As Holiday = wrkday
                    If hol.Date = [date] Then
                        Return hol
                    End If
                End If
            Next
            Return Nothing
        End Function

#End Region
#Region " Scheduler Print "

        ''' <summary>
        ''' Reads the date, practitioner ID and name held in the _apptDayPrint fields, builds the
        ''' daily report, applies the user's saved layout when one exists, renders it to a PDF in
        ''' the temp folder and emails it to the practitioner.
        ''' </summary>
        Private Sub mnuItmEmailDailyApptList_Click(sender As Object, e As EventArgs) Handles mnuItmEmailDailyApptList.Click

            Try

                ' With no date or a practitioner ID of 0, the handler exits without any message.
                If IsNothing(_apptDayPrintSelectedDate) OrElse _apptDayPrintPractitionerid = 0 Then
                    Exit Sub
                End If

                'create report
                Dim rptDailyAppointmentReport As New ApptBook_DailyReport(Format(_apptDayPrintSelectedDate, "yyyy-MM-dd"), _apptDayPrintPractitionerid, _apptDayPractitionerName, SchedulerStorage1)

                'get layout
                Dim strLayoutPath As String = Path.Combine($"{My.Application.MPS.UserFiles}\{My.Application.CurrentUser.UserID}", "ApptBook_DailyReport.repx")
                ' A per-user .repx file under UserFiles and the user's ID folder overrides the
                ' report's built-in layout; the parameters are set afterwards so they apply to
                ' whichever layout is in effect.
                If My.Computer.FileSystem.FileExists(strLayoutPath) Then
                    rptDailyAppointmentReport.LoadLayout(strLayoutPath)
                End If

                'pass in parameters
                rptDailyAppointmentReport.Parameters.Item("AppointmentDate").Value = Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")
                rptDailyAppointmentReport.Parameters.Item("PractitionerID").Value = _apptDayPrintPractitionerid
                rptDailyAppointmentReport.Parameters.Item("PractitionerName").Value = _apptDayPractitionerName

                ' The pages must be built before ExportToPdf can write them.
                rptDailyAppointmentReport.CreateDocument()

                ' The file name carries a timestamp; at 14:05:09 the time part is 020509, because
                ' "hh" is the 12-hour hour.
                Dim filename As String = My.Computer.FileSystem.SpecialDirectories.Temp & $"\Appointments_{Format(Now, "yyyyMMddhhmmss")}.pdf"

                rptDailyAppointmentReport.ExportToPdf(filename)

                Dim AttachmentsList As New List(Of String)
                AttachmentsList.Add(filename)

                ' The PDF has already been written by this point; with no address the user is
                ' warned and nothing is sent.
                If GetPractitionerEmailAddress.Count = 0 Then
                    XtraMessageBox.Show("No email address found for Practitioner", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' SendEmailEx's Boolean result picks the message; an exception anywhere in the
                ' handler shows the same failure text and is passed to ReportException.
                If New uEmail(My.Application.MPS).SendEmailEx(GetPractitionerEmailAddress, $"Appointments for {Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")} attached{vbCrLf}Generated: {Date.Now.ToShortTimeString}", uEmail.EmailMessageType.RTF, AttachmentsList, True, False, "Appointment List: " + Format(_apptDayPrintSelectedDate, "yyyy-MM-dd")) Then
                    XtraMessageBox.Show("Message Sent Successfully", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception
                XtraMessageBox.Show("Message Failed", "Send Appointment List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                My.Application.ReportException(ex, False)
            End Try

        End Sub

        ''' <summary>
        ''' Looks up the Users record whose UserID equals _apptDayPrintPractitionerid in a new XPO
        ''' session on the default data layer, and returns a list holding that user's address, or an
        ''' empty list when the address is empty. The Using block disposes the session after the
        ''' read.
        ''' </summary>
        Private Function GetPractitionerEmailAddress() As List(Of String)
            'Attempt to add email address
            Dim emailAddress As New List(Of String)

            Using uow As New Session(XpoDefault.DataLayer)
                Dim cp As vellaLix.Data.Users = uow.FindObject(Of vellaLix.Data.Users)(CriteriaOperator.Parse("[UserID] = ?", _apptDayPrintPractitionerid))

                If Not String.IsNullOrEmpty(cp.UserEmailAddress) Then
                    emailAddress.Add(cp.UserEmailAddress)
                End If
            End Using

            Return emailAddress
        End Function

        ''' <summary>
        ''' While the active view is Timeline or Week, navigating with the date navigator keeps that
        ''' view; for any other view the navigator's own choice stands.
        ''' </summary>
        Private Sub schAppointments_DateNavigatorQueryActiveViewType(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.DateNavigatorQueryActiveViewTypeEventArgs) Handles schAppointments.DateNavigatorQueryActiveViewType

            If _activeView = SchedulerViewType.Timeline OrElse _activeView = SchedulerViewType.Week Then
                e.NewViewType = _activeView
            End If

        End Sub


#End Region
#Region " Med Settings "
        ''' <summary>
        ''' Only an OK result stores the chosen folder in RemoteDocumentPath; Cancel leaves the
        ''' setting unchanged, and the dialog is disposed either way.
        ''' </summary>
        Private Sub SetNetworkSaveLocation()
            Dim x As New FolderBrowserDialog
            With x
                .Description = "Please select or enter the Network location to store your Client documents..."
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    My.Application.MPS.RemoteDocumentPath = .SelectedPath
                End If
            End With
            x.Dispose()
        End Sub

#End Region

        Public Property ViewAllClients As Boolean

        ''' <summary>
        ''' Both invoice and quote checks are answered by the presenter.
        ''' </summary>
        Public Function IsAppointmentInvoiced(apptmnt As Data.Appointments) As Boolean Implements IAppointmentBook.IsAppointmentInvoiced
            Return presenter.IsAppointmentInvoiced(apptmnt)
        End Function

        Public Function IsAppointmentLinkedToQuote(apptmnt As Data.Appointments) As Boolean Implements IAppointmentBook.IsAppointmentLinkedToQuote
            Return presenter.IsAppointmentLinkedToQuote(apptmnt)

        End Function

        ''' <summary>
        ''' The consultation-type guard reads the form's _appointment, while the quote lookup uses
        ''' the apptmnt argument. The selector dialog opens only when unlinked quotes exist, and the
        ''' link is made only when the user picks OK.
        ''' </summary>
        Public Sub LinkedToQuote(apptmnt As Data.Appointments) Implements IAppointmentBook.LinkedToQuote
            If IsNothing(_appointment) OrElse IsNothing(_appointment.AppointmentItemGUID) Then
                XtraMessageBox.Show("No Consultation Type selected for this Appointment.  Cannot Link to Quote.", "Consultation Type not selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                Dim q = presenter.GetUnlinkedQuotes(apptmnt)
                If q.Count > 0 Then
                    Dim AppointmentQuoteSelector As New AppointmentQuoteSelector(Me)
                    If AppointmentQuoteSelector.ShowDialog() = DialogResult.OK Then
                        'Switch to InvoiceMasterForm and load Appointment and Quote
                        Dim invFrm As Boolean = DirectCast(My.Application.OpenForms("MainForm"), MainForm).GetInvoiceView
                        ' Only when MainForm's GetInvoiceView returns True is the open
                        ' InvoiceMasterForm, found by name, activated and given the form's
                        ' Appointment together with the chosen quote.
                        If invFrm Then
                            DirectCast(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm).Activate()
                            DirectCast(My.Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm).LinkAppointmentToQuote(Appointment, AppointmentQuoteSelector.Quote)
                        End If
                    End If
                Else
                    XtraMessageBox.Show("No Un-Linked Quotes available to link this Appointment, Create a Quote to link it", "No Un-Linked Quote", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        End Sub

        ''' <summary>
        ''' invoiceStatus defaults to 0, and the presenter's Boolean result alone picks the message
        ''' shown.
        ''' </summary>
        Public Sub UnLinkQuote(apptmnt As Data.Appointments, Optional invoiceStatus As Integer = 0) Implements IAppointmentBook.UnLinkQuote
            If presenter.UnlinkQuote(apptmnt, invoiceStatus) Then
                XtraMessageBox.Show("Appointment has been unlinked from the Quote", "Unlink Quote", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show("Unable to Unlink Quote, check the Appointment and Linked Quote", "Unlink Quote", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End Sub

#Region " Menu Items "


        ''' <summary>
        ''' After the user confirms, presenterReminders sends an SMSConfirmation; on failure it
        ''' fills strError, which is shown as-is, and on success the appointments are reloaded and a
        ''' manual update is run.
        ''' </summary>
        Private Sub mnuItmSendConfirmationSMS_Click(sender As Object, e As EventArgs) Handles mnuItmSendConfirmationSMS.Click

            Try

                Dim msg As String = $"Send SMS Confirmation to {ClientFirstLastName}?"
                Dim dr As DialogResult = XtraMessageBox.Show(msg, "SMS Confirmation Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dr <> DialogResult.Yes Then Exit Sub

                Me.Cursor = Cursors.WaitCursor
                Dim strError As String = String.Empty

                If presenterReminders.SendAppointmentSMS(My.Application.MPS, ReminderType.SMSConfirmation, strError) Then
                    XtraMessageBox.Show("SMS successfully sent", "SMS sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ReloadAppointments()
                    ManualUpdateAppointments(True)
                Else
                    XtraMessageBox.Show($"{strError}", "SMS failed", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If

            Catch ex As Exception
                Dim strMsg As String = ex.Message
                ' Turns database null messages into a field prompt: "Cannot get value Mobile
                ' because it is DBNull" becomes "Please verify that the field [Mobile] is not
                ' empty".
                If ex.Message.ToLower.Contains("Cannot get value".ToLower) And ex.Message.ToLower.Contains("because it is DBNull".ToLower) Then
                    strMsg = ex.Message.Replace("Cannot get value ", "Please verify that the field [").Replace(" because it is DBNull", "] is not empty")
                End If
                XtraMessageBox.Show($"Error sending SMS Reminder{vbCrLf}{vbCrLf}{strMsg}", "SMS send failed", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End Try

            ' Runs after success, failure or a caught exception, so the cursor is always reset and
            ' Client is cleared whatever happened.
            Me.Cursor = Cursors.Default
            Client = Nothing

        End Sub

#End Region

        ''' <summary>
        ''' Uses the same rewind-then-restore pattern as the dock layout, with the scheduler's
        ''' default stream.
        ''' </summary>
        Private Sub schAppointments_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles schAppointments.LayoutUpgrade
            _defaultSchedulerLayout.Position = 0
            schAppointments.RestoreLayoutFromStream(_defaultSchedulerLayout)
        End Sub

        ''' <summary>
        ''' Same pattern for the client tasks grid layout.
        ''' </summary>
        Private Sub gvClientTasks_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvClientTasks.LayoutUpgrade
            _defaultClientTasksLayout.Position = 0
            gvClientTasks.RestoreLayoutFromStream(_defaultClientTasksLayout)

        End Sub
        ''' <summary>
        ''' Same pattern for the my-tasks grid layout.
        ''' </summary>
        Private Sub gvMyTasks_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvMyTasks.LayoutUpgrade
            _defaultMyTasksLayout.Position = 0
            gvMyTasks.RestoreLayoutFromStream(_defaultMyTasksLayout)
        End Sub

        ''' <summary>
        ''' The client lookup goes straight to the presenter.
        ''' </summary>
        Public Function GetClient(clientGuid As Guid) As Data.Client Implements IAppointmentBook.GetClient
            Return presenter.GetClient(clientGuid)
        End Function

        ''' <summary>
        ''' Only the first drag or resize event of a change sets IsDragStarted and records
        ''' changeMethod; a resize is also recorded as "Drag".
        ''' </summary>
        Private Sub schAppointments_AppointmentDrag(sender As Object, e As AppointmentDragEventArgs) Handles schAppointments.AppointmentDrag
            If Not IsDragStarted Then
                IsDragStarted = True
                changeMethod = "Drag"
            End If

        End Sub

        Private Sub schAppointments_AppointmentResizing(sender As Object, e As AppointmentResizeEventArgs) Handles schAppointments.AppointmentResizing
            If Not IsDragStarted Then
                IsDragStarted = True
                changeMethod = "Drag"
            End If
        End Sub

        Private Sub schAppointments_SelectionChanged(sender As Object, e As EventArgs) Handles schAppointments.SelectionChanged

        End Sub

        ''' <summary>
        ''' The MPS member of both interfaces returns the application-wide settings object.
        ''' </summary>
        Public ReadOnly Property MPS As MPSettings Implements IAppointmentBook.MPS, IAppointmentsReminders.MPS
            Get
                Return My.Application.MPS
            End Get
        End Property

#End Region ' Group Interface IAppointmentView


#Region " Incoming Messages "
        'Watch for new files
        Private WithEvents ArgusFolderWatcher As FileSystemWatcher
        ''' <summary>
        ''' Drops the old watcher reference and creates a new one only when one of the three MPS
        ''' integration flags is on and the incoming folder exists; otherwise the field stays
        ''' Nothing and no file events arrive. Subfolders are not watched.
        ''' </summary>
        Public Sub LoadArgusFolderWatcher()
            If Not IsNothing(ArgusFolderWatcher) Then
                ArgusFolderWatcher = Nothing
            End If
            If My.Application.MPS.ArgusActive OrElse My.Application.MPS.VelviTiaActive OrElse My.Application.MPS.ReferralNetActive Then
                If Directory.Exists(My.Application.MPS.SecureMessagesIncomingFolder) Then
                    ArgusFolderWatcher = New FileSystemWatcher(My.Application.MPS.SecureMessagesIncomingFolder)
                    ArgusFolderWatcher.EnableRaisingEvents = True
                    ArgusFolderWatcher.IncludeSubdirectories = False
                End If
            End If
        End Sub

        ''' <summary>
        ''' Paths containing "~" are ignored. Watcher events arrive off the UI thread, so
        ''' SecureMessagingUpdate is run through Invoke; an InvalidOperationException from that call
        ''' is swallowed. A balloon is shown only for newly created files, and only when
        ''' SecureMessageNotifications is on.
        ''' </summary>
        Private Sub ArgusFolderWatcher_Created(sender As Object, e As FileSystemEventArgs) Handles ArgusFolderWatcher.Created, ArgusFolderWatcher.Changed, ArgusFolderWatcher.Deleted, ArgusFolderWatcher.Renamed
            If Not e.FullPath.Contains("~") Then
                Try
                    Dim invoker As New UpdateSecureMessagingIncomingCount(AddressOf SecureMessagingUpdate)
                    Me.Invoke(invoker)
                    If e.ChangeType = WatcherChangeTypes.Created Then
                        If MPS.SecureMessageNotifications Then
                            Dim BalloonForm As New NotifyIcon()
                            BalloonForm.Icon = My.Resources.bpa
                            BalloonForm.Visible = True
                            BalloonForm.ShowBalloonTip(60000, "Bp Allied", String.Concat("New Secure Message received", vbCrLf, e.Name), ToolTipIcon.Info)
                        End If
                    End If
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub
        ''' <summary>
        ''' Runs on the UI thread through the Invoke above, asking the presenter to reload incoming
        ''' secure messages.
        ''' </summary>
        Private Sub SecureMessagingUpdate()
            presenter.GetIncomingSecureMessages()

        End Sub
#End Region

    End Class
End Namespace
