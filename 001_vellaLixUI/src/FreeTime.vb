Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Dialog that lists free slots of the chosen length inside practitioners' working hours. On OK,
''' StartTime, EndTime and PractitionerID hold the picked slot; any other close leaves DialogResult
''' at Cancel.
''' </summary>
Public Class FreeTime
    ''' <summary>
    ''' WorkTimesStorage supplies the working-hour blocks to search inside.
    ''' ExistingAppointmentsStorage supplies the resources, labels and booked appointments that
    ''' block time. PractitionerID 0 means no practitioner is preselected.
    ''' </summary>
    Public Sub New(ByVal WorkTimesStorage As SchedulerStorage, ByVal ExistingAppointmentsStorage As SchedulerStorage, ByVal PractitionerID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        Me.StartPosition = FormStartPosition.CenterScreen

        Me._existingAppointmentsStorage = ExistingAppointmentsStorage
        _workTimesStorage = WorkTimesStorage

        ' Set up data bindings
        ddLocation.Storage = Me._existingAppointmentsStorage
        ddPractitioner.Storage = Me._existingAppointmentsStorage

        ' Set ddPractitioner default to the value inherited from current timeslot if available
        If PractitionerID = 0 Then
            ' With no practitioner passed in, the first resource item becomes the default.
            ddPractitioner.EditValue = ddPractitioner.Properties.Items(0).Value
        Else
            ddPractitioner.EditValue = PractitionerID
        End If

        If ddPractitioner.Properties.Items.Count = 1 Then
            ddPractitioner.EditValue = 16
        End If

        With Me.ddPractitioner1
            .DataSource = My.MyApplication.ActiveUserList
            .ValueMember = "UserID"
            .DisplayMember = "UserFirstLastName"
        End With


        PrepareFilteredStorage(Me._existingAppointmentsStorage)
        ' This rebinds the location editor to the filtered storage, so labels ending in
        ' "(Inactive)" are not offered.
        Me.ddLocation.Storage = filteredStorage
        ' The first label of the unfiltered storage is the default location; its position can
        ' differ in the filtered list, so it is looked up again.
        Dim dfltlbl As DevExpress.XtraScheduler.AppointmentLabel = ExistingAppointmentsStorage.Appointments.Labels.GetByIndex(0)
        Dim dfltlblidx As Integer = GetFilteredLabelIndex(dfltlbl)
        Me.ddLocation.AppointmentLabel = filteredStorage.Appointments.Labels.GetByIndex(dfltlblidx)


        'Set the default dates for the Start and End date to Today and Today+14 days
        dteStart.DateTime = Today()
        ' The default search window runs from today to 14 days ahead.
        dteEnd.DateTime = DateAdd(DateInterval.Day, 14, Today())

        ' Set the duration field default value to 1 hour
        rgrpDuration.EditValue = 60
        ' The spin edit is only enabled while "Other" (-1) is chosen.
        txtDurationOther.Enabled = False

        ' Set the DR to Cancel
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel


    End Sub
    ''' <summary>
    ''' Each working-hour block whose resource is the practitioner and whose label is the location
    ''' is searched for free slots. PractitionerID 0 repeats this for every visible resource, and
    ''' each practitioner's slots are appended to freeApptDatatable separately.
    ''' </summary>
    Private Sub GetAllFreeAppointments(ByVal Interval As TimeInterval, ByVal DurationOfAppt As TimeSpan, ByVal PractitionerID As Integer, ByVal LocationID As Integer)

        ' If the PractitonerID is 0, then loop through the resource collection of the active practitioners 
        ' and find all free appointments for each active pracititioner and add to DataTable.
        ' Otherwise, pass just the specific ID through the following code, then add to the table.


        If PractitionerID = 0 Then
            For Each rsrc As Resource In Me._existingAppointmentsStorage.Resources.Items
                If rsrc.Visible Then
                    ' PractitionerID is reused as the loop variable, so from here on it holds the
                    ' current resource's id, not 0.
                    PractitionerID = CInt(rsrc.Id)

                    ' Create a new collection of Intervals
                    _allFreeAppointments = New TimeIntervalCollection

                    ' Filter the collection
                    ' just get free time appointments
                    For Each apt As Appointment In Me._workTimesStorage.GetAppointments(Interval, False)
                        ' Equals also compares types, so ResourceId has to hold an Integer for a
                        ' block to match.
                        If apt.ResourceId.Equals(PractitionerID) Then
                            ' A working-hour block's label is its location, so only blocks at the
                            ' chosen location count.
                            If CInt(apt.LabelKey).Equals(LocationID) Then
                                ' Ensure that the _allFreeAppointments collection is overwritten
                                _allFreeAppointments = FindInterval(Me._existingAppointmentsStorage.Resources.GetResourceById(PractitionerID), New TimeInterval(apt.Start, apt.End), DurationOfAppt, _allFreeAppointments)
                            End If
                        End If
                    Next

                    ' Add to DataTable
                    AddToDataTable(_allFreeAppointments, PractitionerID)
                End If
            Next
        Else
            ' Create a new collection of Intervals
            _allFreeAppointments = New TimeIntervalCollection
            ' Filter the collection
            ' just get free time appointments
            For Each apt As Appointment In Me._workTimesStorage.GetAppointments(Interval, False)
                If apt.ResourceId.Equals(PractitionerID) Then
                    If CInt(apt.LabelKey).Equals(LocationID) Then
                        ' Ensure that the _allFreeAppointments collection is overwritten
                        _allFreeAppointments = FindInterval(Me._existingAppointmentsStorage.Resources.GetResourceById(PractitionerID), New TimeInterval(apt.Start, apt.End), DurationOfAppt, _allFreeAppointments)


                    End If
                End If
            Next

            ' Add to DataTable
            AddToDataTable(_allFreeAppointments, PractitionerID)

        End If

    End Sub
    Private Sub AddToDataTable(ByVal allFreeAppointments As TimeIntervalCollection, ByVal PractitionerID As Integer)
        ' Add to DataTable if there are available appointments
        If _allFreeAppointments.Count <> 0 Then
            Dim Totable As New MPPresenter.toDataTable(Of TimeInterval)
            ' The first practitioner with slots creates the table; later ones are merged into it.
            ' The table stays Nothing when no practitioner has any slot.
            If IsNothing(freeApptDatatable) Then
                freeApptDatatable = Totable.ToDataTable(allFreeAppointments, PractitionerID)
            Else
                freeApptDatatable.Merge(Totable.ToDataTable(allFreeAppointments, PractitionerID))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Walks the block from its start and collects back-to-back free intervals until the block is
    ''' used up. Example: for a 09:00–12:00 block, a 60 minute duration and no bookings, each found
    ''' interval is one hour long. That gives 09–10, 10–11 and 11–12, after which Start equals End
    ''' and the loop stops.
    ''' </summary>
    Private Function FindInterval(resource As Resource, interval As TimeInterval, duration As TimeSpan, ByVal FreeTimes As TimeIntervalCollection) As TimeIntervalCollection
        ' The calculator reads the existing appointments, so booked time there is skipped.
        ' Cancelled bookings are the exception (see vellaLixFreeTimeCalculator).
        Dim calculator As Tools.FreeTimeCalculator = New vellaLixFreeTimeCalculator(_existingAppointmentsStorage)

        Dim _intervalMatchedWidthDuration As TimeInterval
        ' The end is captured before the loop because it is restored after every search.
        Dim originalEndValue As System.DateTime = interval.End

        Do While interval.End > interval.Start

            ' A Date.MinValue bound ends the search, so an empty result whose End is MinValue
            ' stops the loop on the next pass.
            If interval.Start.Equals(Date.MinValue) Then Exit Do
            If interval.End.Equals(Date.MinValue) Then Exit Do

            _intervalMatchedWidthDuration = calculator.FindFreeTimeInterval(interval, resource, duration, True)

            If Not IsNothing(_intervalMatchedWidthDuration) Then
                ' An interval is only kept when both its bounds are real dates.
                If Not _intervalMatchedWidthDuration.Start.Equals(Date.MinValue) Then
                    If Not _intervalMatchedWidthDuration.End.Equals(Date.MinValue) Then
                        FreeTimes.Add(_intervalMatchedWidthDuration)
                    End If
                End If
            End If

            ' Reset the interval to continue the loop, starting from the end of the current Free Available appointment.
            interval.Start = _intervalMatchedWidthDuration.End
            ' Reset the end date in case it has been changed by the function above,
            ' so in the first loop it will be the end date of the overall appt,
            ' but for subsequent loops, this points to the original end time
            interval.End = originalEndValue
        Loop
        Return FreeTimes
    End Function

    ''' <summary>
    ''' The radio values are minutes, and -1 means "Other". Example: 45 gives 00:45:00.
    ''' </summary>
    Public ReadOnly Property Duration() As TimeSpan
        Get
            ' convert the int into a span object
            If CInt(rgrpDuration.EditValue) <> -1 Then
                Return New TimeSpan(0, CInt(rgrpDuration.EditValue), 0)
            Else
                Return New TimeSpan(0, CInt(txtDurationOther.EditValue), 0)

            End If
        End Get
    End Property

    Private _practitionerID As Integer

    Private _locationid As Integer
    Private _startTime As System.DateTime
    Private _endTime As System.DateTime

    ''' <summary>
    ''' Rebuilt on every search and bound straight to the grid.
    ''' </summary>
    Private freeApptDatatable As DataTable

    Public ReadOnly Property PractitionerID() As Integer
        Get
            Return _practitionerID
        End Get
    End Property
    Public Property LocationID() As Integer
        Get
            Return _locationid
        End Get
        Set(ByVal Value As Integer)
            _locationid = Value
        End Set
    End Property

    Public ReadOnly Property StartTime() As DateTime
        Get
            Return _startTime
        End Get
    End Property
    Public ReadOnly Property EndTime() As DateTime
        Get
            Return _endTime
        End Get
    End Property

    ''' <summary>
    ''' Free-time calculator that treats cancelled appointments as free time.
    ''' </summary>
    Public Class vellaLixFreeTimeCalculator
        Inherits DevExpress.XtraScheduler.Tools.FreeTimeCalculator

        Public Sub New(ByVal ss As SchedulerStorage)
            MyBase.New(ss)
        End Sub

        Protected Overrides Function GetAppointments(ByVal interval As TimeInterval, ByVal resource As Resource) As AppointmentBaseCollection
            Return MyBase.GetAppointments(interval, resource).FindAll(AddressOf RequiredApt)
        End Function

        Private Shared Function RequiredApt(ByVal apt As Appointment) As Boolean
            ' Only an AppointmentCancelled field holding Boolean True drops the appointment. Any
            ' other value keeps it as busy time.
            If apt.CustomFields.Item("AppointmentCancelled").Equals(True) Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Private Sub PrepareFilteredStorage(ByVal storagetmp As SchedulerStorage)
        Me.filteredStorage = New SchedulerStorage
        ' A new storage comes with its own default labels, so they are cleared. That way only
        ' labels from the source storage remain.
        filteredStorage.Appointments.Labels.Clear()
        ' Inactive labels are recognised only by a display name ending exactly in "(Inactive)".
        For Each apptlabels As AppointmentLabel In storagetmp.Appointments.Labels
            ' Remove 'Inactive' appointment labels from the filtered storage
            If Not apptlabels.DisplayName.EndsWith("(Inactive)") Then
                Me.filteredStorage.Appointments.Labels.Add(apptlabels)
            End If
        Next


    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click

        If ValidInput() Then
            ' This is cleared first so results from an earlier search are not merged into the new
            ' ones.
            freeApptDatatable = Nothing

            ' Check whether the practitioner dropdown edit says '(Any)' - if so
            ' then defined the practitionerID as 0 and group by Practitioner and Date, 
            ' otherwise group by just Date
            If ddPractitioner.Text = "(Any)" Then
                ' 0 tells GetAllFreeAppointments to search every visible practitioner, so slots
                ' are grouped by practitioner and then by date.
                _practitionerID = 0
                Me.colPractitionerID.Visible = True
                colPractitionerID.GroupIndex = 0
                colStartDate.GroupIndex = 1
                ' Both bounds are cut to midnight, so the interval ends at the start of the end
                ' date.
                GetAllFreeAppointments(New TimeInterval(dteStart.DateTime.Date, dteEnd.DateTime.Date), Me.Duration, 0, Me._locationid)
            Else
                _practitionerID = CInt(ddPractitioner.EditValue)
                Me.colPractitionerID.GroupIndex = -1
                Me.colStartDate.GroupIndex = 0
                ' The column is hidden here but still carries the id, which
                ' ddCreateAppt_ButtonClick reads.
                Me.colPractitionerID.Visible = False
                GetAllFreeAppointments(New TimeInterval(dteStart.DateTime.Date, dteEnd.DateTime.Date), Me.Duration, _practitionerID, Me._locationid)
            End If



            ' Put the datatable to the grid controller
            GridControl1.DataSource = freeApptDatatable
            ' After the first search the empty grid says no slots were found instead of prompting
            ' for a search.
            _findButtonClicked = True

        End If
    End Sub

    Private Function ValidInput() As Boolean
        ' Check that the required fields have been entered

        If IsNothing(ddPractitioner.EditValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Practitioner", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' _locationid is only set from ddLocation_EditValueChanged.
        If IsNothing(Me._locationid) OrElse Me._locationid < 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Location", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        If dteStart.DateTime.Equals(Date.MinValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Start Date for your search", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If
        If dteEnd.DateTime.Equals(Date.MinValue) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Please select an End Date for your search", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        If dteEnd.DateTime < dteStart.DateTime Then
            DevExpress.XtraEditors.XtraMessageBox.Show("End Date must be later than the Start Date", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        ' -1 is the "Other" item, whose minutes come from the spin edit and must be at least 1.
        If CInt(rgrpDuration.EditValue) = -1 Then
            If CInt(txtDurationOther.EditValue) < 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("When selecting 'Other' duration, please ensure that the duration figure is set to more than 0 minutes", "Clinic Manager - Validation", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        Return True

    End Function

    Private Sub rgrpDuration_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpDuration.EditValueChanged
        ' Check whether the radio group is set to 'Other' as the duration value
        If CInt(rgrpDuration.EditValue) = -1 Then
            ' Allow to set 'other' duration by setting spinedit1 to '0' and enable
            txtDurationOther.EditValue = 0
            ' The value is reset to 0, so ValidInput rejects a search until a positive duration is
            ' typed.
            txtDurationOther.Enabled = True
        Else
            ' Otherwise, disable
            txtDurationOther.Enabled = False
        End If

    End Sub
    Private Function GetFilteredLabelIndex(ByVal lbl As DevExpress.XtraScheduler.AppointmentLabel) As Integer

        Return filteredStorage.Appointments.Labels.IndexOf(lbl)

    End Function

    ' Variables at module level
    Private filteredStorage As SchedulerStorage
    ''' <summary>
    ''' Replaced for each practitioner searched, so slots never carry over between practitioners.
    ''' </summary>
    Private _allFreeAppointments As DevExpress.XtraScheduler.TimeIntervalCollection
    Private _findButtonClicked As Boolean = False

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Close the form
        Me.Close()
    End Sub

    Private Sub ddLocation_EditValueChanged(sender As Object, e As EventArgs) Handles ddLocation.EditValueChanged
        If Not IsNothing(Me.ddLocation.AppointmentLabel) Then
            ' The location is left unchanged while no label is selected.
            _locationid = CInt(ddLocation.AppointmentLabel.Id)
        End If
    End Sub

    Private _workTimesStorage As SchedulerStorage
    Private _existingAppointmentsStorage As SchedulerStorage

    Private Sub GridView1_CustomDrawEmptyForeground(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles GridView1.CustomDrawEmptyForeground

        ' The following event handler sets the message
        ' displayed when the view is empty.

        Dim text As String

        If _findButtonClicked Then
            text = "No Appointments are available for the dates selected"
        Else
            text = "Click 'Find Free Time' to display available Appointments"
        End If

        ' Obtain the view's ViewInfo object
        ' to find the empty text area.
        Dim view As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo =
            CType(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo(),
                DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)

        ' Define the font to display the text.
        Dim font As Font = New Font("Tahoma", 10, FontStyle.Regular)

        ' Paint the area used to display empty text.
        Dim rect As Rectangle = view.ViewRects.EmptyRows

        ' Draw text in the empty text area.
        e.Graphics.DrawString(text, font, Brushes.Black, rect)
    End Sub

    Private Sub GridView1_EndGrouping(sender As Object, e As EventArgs) Handles GridView1.EndGrouping
        ' This runs only when there are rows, so an empty result is not expanded.
        If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount > 0 Then
            CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).SetRowExpanded(-1, True)
        End If
    End Sub

    Private Sub ddCreateAppt_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddCreateAppt.ButtonClick
        ' Assign the chosen Practitioner ID, Start time and End Time to public properties
        _startTime = CDate(Me.GridView1.GetFocusedRowCellValue(colStart))
        _endTime = CDate(Me.GridView1.GetFocusedRowCellValue(colEnd))
        ' The value is read from the focused row even when the practitioner column is hidden.
        _practitionerID = CInt(Me.GridView1.GetFocusedRowCellValue(colPractitionerID))

        ' Assign the DR as OK
        Me.DialogResult = DialogResult.OK

        ' Close the form
        Me.Close()
    End Sub
End Class
End Namespace
