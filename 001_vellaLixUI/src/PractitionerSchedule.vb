' A form for viewing and editing practitioner availability as appointments in a scheduler that
' shares its storage with the appointment book presenter. The constructor pulls storage, location
' labels, work hours and weekend settings from the presenter and application settings. Storage
' change events, the custom edit dialog and the file import each call UpdateSchedule to push
' changes back through the presenter. The import reads a comma-separated file and replaces each
' listed practitioner's existing items with weekly recurring patterns. The weekend checklist
' writes back to settings and rebuilds the work days, while the clear checkbox and the resource
' checklist uncheck each other.
Imports DevExpress.XtraScheduler
Imports DevExpress.Schedule
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports System.IO

Namespace vellaLix.UI
Public Class PractitionerSchedule


#Region " Private Members "

    ''' <summary>
    ''' Presenter that supplies the shared storage and location list; set once in the constructor,
    ''' and its UpdateSchedule is called after every change made on this form.
    ''' </summary>
    Private _apptBook As MPPresenter.IAppointmentBook
    ''' <summary>
    ''' Holds the scheduler's recurrence flag from the latest edit request so it can be passed to
    ''' the edit view.
    ''' </summary>
    Private openRecurrenceForm As Boolean

#End Region

#Region " Constructor "

    ''' <summary>
    ''' ApptBook must already expose a storage and a location list, because both are read here
    ''' before the form is shown.
    ''' </summary>
    Public Sub New(ByRef ApptBook As MPPresenter.IAppointmentBook)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        StartPosition = FormStartPosition.CenterScreen
        _apptBook = ApptBook

        Icon = My.Resources.bpa
        Text = "Practitioner Schedule"

        ' Assigning the form's WithEvents storage field moves the Handles clauses below onto the
        ' presenter's storage, so edits made anywhere on that storage reach
        ' SchedulerStorage1_AppointmentsChanged.
        AvailableHoursSchedulerStorage = ApptBook.AvailableHoursSchedulerStorage
        SchedulerControl1.Storage = AvailableHoursSchedulerStorage

        SetWorkHours()

        ' Checklist item 0 stands for Saturday and item 1 for Sunday;
        ' CheckedListBoxControl1_ItemCheck relies on the same indexes.
        If My.MyApplication.MPS.WorkWeekIncSaturday Then CheckedListBoxControl1.Items(0).CheckState = CheckState.Checked
        If My.MyApplication.MPS.WorkWeekIncSunday Then CheckedListBoxControl1.Items(1).CheckState = CheckState.Checked

        ' Labels are mapped to location columns, so an appointment's LabelKey is a LocationID and
        ' its colour comes from LocationColour; new and imported items set LabelKey for that
        ' reason.
        SchedulerControl1.LabelColorMappedName = "LocationColour"
        SchedulerControl1.LabelIdMappedName = "LocationID"
        SchedulerControl1.LabelDisplayNameMappedName = "Location"
        SchedulerControl1.LabelsDataSource = ApptBook.LocationList

        SchedulerControl1.Start = Today

    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Every insert, change or delete in the shared storage triggers UpdateSchedule, including each
    ''' Delete and Add done during an import.
    ''' </summary>
    Private Sub SchedulerStorage1_AppointmentsChanged(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles AvailableHoursSchedulerStorage.AppointmentsChanged, AvailableHoursSchedulerStorage.AppointmentsDeleted, AvailableHoursSchedulerStorage.AppointmentsInserted
        _apptBook.UpdateSchedule()
    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing

        Try

            Dim apt As DevExpress.XtraScheduler.Appointment
            ' Without an incoming appointment, a one-hour "Available" item starting now is created
            ' with status key 2, the same status the import gives its patterns.
            If e.Appointment Is Nothing Then
                apt = AvailableHoursSchedulerStorage.CreateAppointment(AppointmentType.Normal, Now, DateAdd(DateInterval.Minute, 60, Now), "Available")
                apt.StatusKey = 2
            Else
                apt = e.Appointment
            End If

            ' Only items not yet in storage get the user's current location and the default
            ' duration; with a default of 30 the end becomes start plus 30 minutes, replacing the
            ' 60 minutes set above.
            If SchedulerControl1.Storage.Appointments.IsNewAppointment(apt) Then
                apt.LabelKey = My.MyApplication.MPS.UserCurrentLocation
                apt.Duration = TimeSpan.FromMinutes(My.MyApplication.MPS.AppointmentDefaultDuration)
            End If

            openRecurrenceForm = e.OpenRecurrenceForm

            Dim editFrm = New PractitionerScheduleEditView(Me, apt, openRecurrenceForm)

            editFrm.LookAndFeel.ParentLookAndFeel = LookAndFeel.ParentLookAndFeel
            ' The edit view is modal, and its result is copied back so the scheduler knows whether
            ' the edit was accepted.
            Dim result As DialogResult = editFrm.ShowDialog()
            e.DialogResult = result
            If result = DialogResult.OK Then
                _apptBook.UpdateSchedule()
            End If
            ' Marking the event handled keeps the scheduler from also opening its built-in
            ' appointment form.
            e.Handled = True

        Catch eCast As InvalidCastException
            ' A cast failure ends the handler without any message, still suppressing the built-in
            ' form.
            e.Handled = True
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error showing Appointment Form" & vbCrLf & vbCrLf & ex.Message, "Jallevio Allied Error", MessageBoxButtons.OK)
            e.Handled = True
        End Try

    End Sub

    ''' <summary>
    ''' Applies one time range to both the day and work-week views; 06:00 to 20:00 is used when
    ''' either setting equals Nothing, which for a DateTime means its minimum value, or when reading
    ''' the settings throws.
    ''' </summary>
    Private Sub SetWorkHours()
        Try
            Dim astart As TimeSpan
            Dim aend As TimeSpan

            If My.MyApplication.MPS.WorkHoursEnd = Nothing OrElse My.MyApplication.MPS.WorkHoursStart = Nothing Then
                ' use default setting in the form
                SchedulerControl1.WorkWeekView.WorkTime.Start = New TimeSpan(6, 0, 0)
                SchedulerControl1.WorkWeekView.WorkTime.End = New TimeSpan(20, 0, 0)
                SchedulerControl1.DayView.WorkTime.Start = New TimeSpan(6, 0, 0)
                SchedulerControl1.DayView.WorkTime.End = New TimeSpan(20, 0, 0)
            Else
                'use settings from form
                Dim workStartTime As DateTime = My.MyApplication.MPS.WorkHoursStart
                Dim workEndTime As DateTime = My.MyApplication.MPS.WorkHoursEnd
                ' Only the time of day is kept from the stored values, so a setting holding 08:30
                ' on any date gives a range starting at 08:30:00.
                astart = New TimeSpan(workStartTime.Hour, workStartTime.Minute, workStartTime.Second)
                aend = New TimeSpan(workEndTime.Hour, workEndTime.Minute, workEndTime.Second)
                SchedulerControl1.WorkWeekView.WorkTime.Start = astart
                SchedulerControl1.WorkWeekView.WorkTime.End = aend
                SchedulerControl1.DayView.WorkTime.Start = astart
                SchedulerControl1.DayView.WorkTime.End = aend
            End If

        Catch ex As Exception
            SchedulerControl1.WorkWeekView.WorkTime.Start = New TimeSpan(6, 0, 0)
            SchedulerControl1.WorkWeekView.WorkTime.End = New TimeSpan(20, 0, 0)
            SchedulerControl1.DayView.WorkTime.Start = New TimeSpan(6, 0, 0)
            SchedulerControl1.DayView.WorkTime.End = New TimeSpan(20, 0, 0)
        End Try

        ' Both views then hide the hours outside the range set above.
        SchedulerControl1.DayView.ShowWorkTimeOnly = True
        SchedulerControl1.WorkWeekView.ShowWorkTimeOnly = True


    End Sub

    ''' <summary>
    ''' Switches only between Day and WorkWeek; any other active view is left as it is.
    ''' </summary>
    Private Sub btnViewToggle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewToggle.Click
        Select Case SchedulerControl1.ActiveViewType
            Case SchedulerViewType.Day
                SchedulerControl1.ActiveViewType = SchedulerViewType.WorkWeek
            Case SchedulerViewType.WorkWeek
                SchedulerControl1.ActiveViewType = SchedulerViewType.Day
        End Select
    End Sub

    ''' <summary>
    ''' Work days are cleared and rebuilt each time as Monday to Friday plus Saturday and/or Sunday
    ''' per the two checks, and the same choice is saved to settings.
    ''' </summary>
    Private Sub CheckedListBoxControl1_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles CheckedListBoxControl1.ItemCheck
        SchedulerControl1.WorkDays.Clear()
        My.MyApplication.MPS.WorkWeekIncSaturday = (CheckedListBoxControl1.Items(0).CheckState = CheckState.Checked)
        My.MyApplication.MPS.WorkWeekIncSunday = (CheckedListBoxControl1.Items(1).CheckState = CheckState.Checked)
        If CheckedListBoxControl1.Items(0).CheckState = CheckState.Checked Then
            If CheckedListBoxControl1.Items(1).CheckState = CheckState.Checked Then
                SchedulerControl1.WorkDays.Add(WeekDays.EveryDay)
            Else
                SchedulerControl1.WorkDays.Add(WeekDays.WorkDays Or WeekDays.Saturday)
            End If
        Else
            If CheckedListBoxControl1.Items(1).CheckState = CheckState.Checked Then
                SchedulerControl1.WorkDays.Add(WeekDays.WorkDays Or WeekDays.Sunday)
            Else
                SchedulerControl1.WorkDays.Add(WeekDays.WorkDays)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes both delete commands from the scheduler's context menu.
    ''' </summary>
    Private Sub SchedulerControl1_PreparePopupMenu(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles SchedulerControl1.PopupMenuShowing
        e.Menu.RemoveMenuItem(SchedulerMenuItemId.DeleteAppointment)
        e.Menu.RemoveMenuItem(SchedulerMenuItemId.DeleteRecurringAppointment)
    End Sub

    ''' <summary>
    ''' Expects a header row naming at least PractitionerID, StartDate, StartTime, EndTime,
    ''' Location, Subject, LocationID, Day and EndDate; fields are split on every comma with no
    ''' quoting.
    ''' </summary>
    Private Sub ImportSchedule(ByVal ClearAll As Boolean)

        Dim filePath As String = ""

        Using openFileDialog As New OpenFileDialog
            With openFileDialog
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Multiselect = False
                .FileName = ""
                .Filter = "Practitioner Schedule Import Template (*.txt;*.csv)" & "|*.txt;*.csv"
                .Title = "Please select a file..."
                .SupportMultiDottedExtensions = False
                .ShowReadOnly = False
                .ShowHelp = False
                If .ShowDialog() = DialogResult.OK Then
                    filePath = Trim(.FileName)
                    If String.IsNullOrEmpty(filePath) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show("No file selected")
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End With
        End Using

        'send the file to the database
        Dim reader As New StreamReader(filePath)
        ' The first line supplies the column names, one per comma-separated field.
        Dim sData As String = reader.ReadLine()
        'Build the DataTable with Headers
        Dim Headers As String() = sData.Split(","c)
        Dim ImportDataTable As New DataTable
        For Each Header As String In Headers
            ImportDataTable.Columns.Add(New DataColumn(Header))
        Next

        'Populate Data
        Dim Row As DataRow
        While True
            sData = reader.ReadLine() ' read line by line
            ' Reading stops at the first blank line or at end of file, since ReadLine then returns
            ' Nothing and VB treats Nothing as equal to String.Empty.
            If sData = String.Empty Then Exit While
            Row = ImportDataTable.NewRow
            ' Field values are placed by position, so each data line must follow the header's
            ' column order.
            Row.ItemArray = sData.Split(","c)
            ImportDataTable.Rows.Add(Row)
        End While

        ' Starting at -1 makes the first row clear its practitioner's schedule; rows for one
        ' practitioner must be consecutive, because reaching an earlier ID again deletes the
        ' patterns just imported for it.
        Dim PractitionerID As Integer = -1
        For cnt = 0 To ImportDataTable.Rows.Count - 1

            'Insert into Scheduler
            If CInt(ImportDataTable.Rows(cnt).Item("PractitionerID")) <> PractitionerID Then
                PractitionerID = CInt(ImportDataTable.Rows(cnt).Item("PractitionerID"))

                'remove current schedule items for this Practitioner
                For a = SchedulerControl1.Storage.Appointments.Items.Count - 1 To 0 Step -1
                    ' The loop runs from the last index down so each Delete only shifts items
                    ' already checked.
                    If SchedulerControl1.Storage.Appointments.Items(a).ResourceId.Equals(PractitionerID) Then
                        SchedulerControl1.Storage.Appointments.Items(a).Delete()
                    End If
                Next
                _apptBook.UpdateSchedule()

            End If


            ' Each row becomes a recurring pattern repeating every week (Periodicity 1) on the
            ' chosen day.
            Dim apt As Appointment = SchedulerControl1.Storage.CreateAppointment(AppointmentType.Pattern)
            apt.RecurrenceInfo.Type = RecurrenceType.Weekly
            ' These cells are strings, so the assignments convert them to DateTime using the
            ' current culture's date format.
            Dim ImportDate As DateTime = ImportDataTable.Rows(cnt).Item("StartDate")
            Dim ImportStartTime As DateTime = ImportDataTable.Rows(cnt).Item("StartTime")
            Dim ImportEndTime As DateTime = ImportDataTable.Rows(cnt).Item("EndTime")
            ' Date parts come from StartDate and hour and minute from the time columns, seconds
            ' dropped; a StartTime of 09:15:40 gives 09:15:00 on the StartDate's day.
            Dim ImportStartDate As New DateTime(ImportDate.Year, ImportDate.Month, ImportDate.Day, ImportStartTime.Hour, ImportStartTime.Minute, 0)
            Dim ImportEndDate As New DateTime(ImportDate.Year, ImportDate.Month, ImportDate.Day, ImportEndTime.Hour, ImportEndTime.Minute, 0)


            apt.Start = ImportStartDate
            apt.End = ImportEndDate

            apt.Location = ImportDataTable.Rows(cnt).Item("Location").ToString
            apt.Description = "Available - " & apt.Location
            apt.Subject = ImportDataTable.Rows(cnt).Item("Subject").ToString & " - " & apt.Location

            apt.LabelKey = CInt(ImportDataTable.Rows(cnt).Item("LocationID"))
            apt.ResourceId = CInt(ImportDataTable.Rows(cnt).Item("PractitionerID"))

            apt.AllDay = False
            apt.StatusKey = 2

            apt.RecurrenceInfo.Start = ImportStartDate
            apt.RecurrenceInfo.Periodicity = 1

            ' Day must be a full English weekday name or "All"; any other value matches no case
            ' and the pattern keeps its initial weekday setting.
            Select Case ImportDataTable.Rows(cnt).Item("Day").ToString
                Case "Monday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Monday
                Case "Tuesday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Tuesday
                Case "Wednesday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Wednesday
                Case "Thursday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Thursday
                Case "Friday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Friday
                Case "Saturday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Saturday
                Case "Sunday"
                    apt.RecurrenceInfo.WeekDays = WeekDays.Sunday
                Case "All"
                    apt.RecurrenceInfo.WeekDays = WeekDays.EveryDay
            End Select

            ' "None" makes the recurrence open-ended; any other value is converted to a date and
            ' ends the recurrence on it.
            If CStr(ImportDataTable.Rows(cnt).Item("EndDate")) = "None" Then
                apt.RecurrenceInfo.Range = RecurrenceRange.NoEndDate
            Else
                Dim ImportEnd As DateTime = ImportDataTable.Rows(cnt).Item("EndDate")
                apt.RecurrenceInfo.Range = RecurrenceRange.EndByDate
                apt.RecurrenceInfo.End = ImportEnd
            End If

            ' Adding the pattern also raises AppointmentsInserted, which calls UpdateSchedule.
            SchedulerControl1.Storage.Appointments.Add(apt)

        Next
        _apptBook.UpdateSchedule()


    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' The import button always passes True.
        ImportSchedule(True)
    End Sub

    ''' <summary>
    ''' Checking the clear box unchecks every resource, and checking a resource in turn unchecks the
    ''' clear box.
    ''' </summary>
    Private Sub chkClear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClear.CheckedChanged
        If chkClear.Checked Then
            For Each item As CheckedListBoxItem In ResourcesCheckedListBoxControl1.Items
                item.CheckState = CheckState.Unchecked
            Next
        End If
    End Sub

    Private Sub ResourcesCheckedListBoxControl1_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles ResourcesCheckedListBoxControl1.ItemCheck
        If e.State = CheckState.Checked Then chkClear.Checked = False
    End Sub

#End Region

End Class
End Namespace
