' Shows holiday records in an editable DevExpress grid and adds holidays imported from an Outlook
' holiday file. The constructor creates a HolidayPresenter with this view, and the HolidayList
' setter binds whatever collection it receives to the grid. Imported holidays are created in the
' presenter's unit of work (uOW), the same object HasChanges reads. ApplyChanges writes the
' holiday file and location editors back to the application settings and then calls the
' presenter's Update. The Delete key and the navigator Remove button both go through DeleteRecord,
' which asks for confirmation first.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
Public Class HolidayView
    Implements MPPresenter.IHoliday, IMaintenanceControlGrid

    ''' <summary>
    ''' Host maintenance object; ShowRelatedRecords passes the focused holiday's ID and name to it.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.HolidayPresenter
    Private _parent As BaseMaintenance

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter gets this view through its IHoliday interface; its uOW is read later by
        ' HasChanges and by the import.
        presenter = New MPPresenter.HolidayPresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' Sets the tooltip text of each embedded navigator button.
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove"

        ' ******* Date Format Feature
        repoOccurOnDE.DisplayFormat.FormatString = My.MyApplication.MPS.DefaultDateFormat
        ' Display and edit formats share the application-wide date format, so a date looks the
        ' same while it is being edited.
        repoOccurOnDE.EditFormat.FormatString = My.MyApplication.MPS.DefaultDateFormat

        ' **** Holidays stuff ----
        beOutlookHolidayFile.EditValue = My.MyApplication.MPS.HolidayFile
        ' Both editors start from the stored settings, and ApplyChanges writes them back.
        ccbeHolidayLocations.EditValue = My.MyApplication.MPS.HolidayLocation

    End Sub

    Private _editedList As DevExpress.Xpo.XPCollection(Of Data.Holiday)
    Public Property HolidayList As DevExpress.Xpo.XPCollection(Of Data.Holiday) Implements MPPresenter.IHoliday.HolidayList
        Get
            Return _editedList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Holiday))
            ' The field is set before the grid is rebound, so the getter returns the collection
            ' that is now shown.
            _editedList = value
            With MaintenanceGridControl
                ' An empty DataMember makes the grid bind to the collection itself rather than to
                ' a member inside it.
                .DataMember = ""
                .DataSource = _editedList
            End With
            ' Columns are resized to fit the newly bound rows.
            GridView1.BestFitColumns()
        End Set
    End Property
    Public Sub AddNew() Implements MPPresenter.IHoliday.AddNew, IMaintenanceControlGrid.AddNew

    End Sub

    Public Sub ApplyChanges() Implements MPPresenter.IHoliday.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid always returns True, so the settings are saved and Update runs on every call.
        If IsValid() Then
            With My.MyApplication.MPS
                .HolidayLocation = ccbeHolidayLocations.EditValue
                .HolidayFile = beOutlookHolidayFile.EditValue
            End With
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements MPPresenter.IHoliday.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements MPPresenter.IHoliday.Cancel, IMaintenanceControlGrid.Cancel

    End Sub

    ''' <summary>
    ''' If no file location specified, then prompts for file location
    ''' </summary>
    ''' <param name="fileLocation"> If no file location specified, then prompts for file location </param>
    Public Sub ExcelExport(fileLocation As String) Implements MPPresenter.IHoliday.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' Exports the rows GridView1 currently shows, with a title pattern that contains a {0}
        ' placeholder.
        MainForm.ExportReportToExcel(GridView1, "Data Maintenance - Holiday List ({0})", Nothing)
    End Sub

    ''' <summary>
    ''' Allows the user to print the list in the grid
    '''   If printing is unavailable, then a message is displayed to the user
    ''' </summary>
    Public Sub PrintGrid() Implements MPPresenter.IHoliday.PrintGrid, IMaintenanceControlGrid.PrintGrid
        ' Opens the print preview only when DevExpress reports that printing is available;
        ' otherwise the user gets a message.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Sends the Delete key through DeleteRecord so the confirmation prompt is shown; Handled
        ' stops the grid's own key handling.
        If (e.KeyCode = Keys.Delete) Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns true if a record is allowed to be deleted.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements MPPresenter.IHoliday.CanDeleteRecord
        ' Asks the referential integrity checker whether this Holiday record can be removed.
        Dim MRI = New MPPresenter.MaintenanceReferentialIntegrity()
        Return MRI.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Holiday, RecordID)
    End Function

    ''' <summary>
    ''' Prompts the user if they are sure they want to delete the record from  the data source.
    ''' If yes, then the record is deleted from  the data source and the maintenance grid is refreshed
    ''' </summary>
    Public Sub DeleteRecord() Implements MPPresenter.IHoliday.DeleteRecord, IMaintenanceControlGrid.DeleteRecord

        ' Any answer other than OK, including closing the box, leaves the rows untouched.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Delete selected record/s?", "Confirm Delete", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Removes every selected row, not only the focused one.
        GridView1.DeleteSelectedRows()

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles _
        MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        ' Handled = True stops the navigator's own removal, so deletion always passes through the
        ' prompt in DeleteRecord.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub


    Public Function HasChanges() As Boolean Implements MPPresenter.IHoliday.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Track changes to data - note doesn't detect new items...
        Return presenter.uOW.TrackingChanges
    End Function


    ''' <summary>
    ''' Generates a list of related records
    ''' </summary>
    Public Sub ShowRelatedRecords() Implements MPPresenter.IHoliday.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords

        ' These defaults are passed on if GetRecord finds no value to overwrite them with.
        Dim ID As Guid = Guid.Empty
        Dim Name As String = String.Empty

        GetRecord(ID, Name)

        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Holiday, ID, Name, False)

    End Sub

    ''' <summary>
    ''' Fills values of GUID and Name in grid based on current focus
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)

        ' Looks up the columns by the field-name constants, so renaming a bound property means
        ' changing IDField or FieldName as well.
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides switching the filter row on or off, each call sets the PowderBlue row colour and
    ''' clears any active filter.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.ActiveFilter.Clear()
    End Sub

#Region " Holiday Stuff "
    ''' <summary>
    ''' Bound field names that GetRecord uses to read the focused record's ID and display name.
    ''' </summary>
    Const IDField As String = "HolidayGUID"
    Const FieldName As String = "Title"

    Private Sub sbImportOutlookHolidays_Click(sender As Object, e As EventArgs) Handles sbImportOutlookHolidays.Click
        LoadHolidaysFromOutlook()
    End Sub

    Private Sub LoadHolidaysFromOutlook()

        ' Stops with a message if the file path stored in the settings does not exist.
        If Not IO.File.Exists(My.MyApplication.MPS.HolidayFile) Then
            XtraMessageBox.Show("Outlook holiday file not found.", "Missing file")
            Return
        End If

        ' Get all holidays from Outlook
        Dim AllHolidays As DevExpress.Schedule.HolidayBaseCollection
        ' Locations are normalised before splitting: "United States, Canada" becomes "United
        ' States,Canada" and then {"United States", "Canada"}.
        AllHolidays = (New DevExpress.Schedule.OutlookHolidaysLoader).FromFile(beOutlookHolidayFile.EditValue.ToString, My.MyApplication.MPS.HolidayLocation.Replace(", ", ",").Split(","))

        ' Get MP Holiday List
        Dim MpHolidays As DevExpress.Xpo.XPCollection(Of Data.Holiday) = DirectCast(GridView1.DataSource, DevExpress.Xpo.XPCollection(Of Data.Holiday))

        For Each Hol As DevExpress.Schedule.Holiday In AllHolidays
            ' Each loaded holiday is read as a KnownDateDay to get its DisplayName and Date.
            Dim HolDay As DevExpress.Schedule.KnownDateDay = DirectCast(Hol, DevExpress.Schedule.KnownDateDay)

            ' MpHolidays grows inside this loop, so a holiday that appears twice in the file is
            ' added only once.
            If IsUnique(MpHolidays, HolDay.DisplayName, HolDay.Date, Hol.Location) Then
                ' Creating the holiday in the presenter's uOW puts it in the same unit of work
                ' that HasChanges reads.
                Dim NewHoliday As New Data.Holiday(presenter.uOW)
                NewHoliday.Title = HolDay.DisplayName.Trim
                NewHoliday.OccursOn = HolDay.Date
                ' Removes each pair of spaces, so "North  East" becomes "NorthEast".
                NewHoliday.Location = Hol.Location.Trim.Replace("  ", "")
                MpHolidays.Add(NewHoliday)
            End If
        Next

        ' Redraws the grid so the newly added holidays appear.
        MaintenanceGrid.RefreshData()

    End Sub

    Private Function IsUnique(hList As DevExpress.Xpo.XPCollection(Of Data.Holiday), hTitle As String, hDate As DateTime, hLocation As String) As Boolean
        ' Only a record with the same title (case-insensitive, via ToLower), the same date and
        ' time, and exactly the same location counts as a duplicate. For example, "new year's day"
        ' on the same date and location matches "New Year's Day".
        For Each Item As Data.Holiday In hList
            If (Item.Title.ToLower = hTitle.ToLower AndAlso _
                Item.OccursOn = Convert.ToDateTime(hDate) AndAlso _
                Item.Location = hLocation) Then Return False
        Next
        Return True

    End Function

#End Region

    Private Sub beOutlookHolidayFile_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles beOutlookHolidayFile.ButtonClick
        ' Lets the user pick a single .HOL file, starting in My Documents.
        Dim Dlg As New OpenFileDialog
        With Dlg
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .Multiselect = False
            .FileName = ""
            .Filter = "Outlook Holiday files (*.HOL)|*.HOL"
            .Title = "Please select a file..."
            .SupportMultiDottedExtensions = False
            .ShowReadOnly = False
            .ShowHelp = False
            ' The editor changes only when the dialog returns OK with a file name; the setting
            ' itself is saved only by ApplyChanges.
            If .ShowDialog = Windows.Forms.DialogResult.OK And .FileName <> "" Then
                beOutlookHolidayFile.EditValue = .FileName
            End If
        End With
        Dlg = Nothing
    End Sub

End Class
End Namespace
