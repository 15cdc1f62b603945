' Binds a Segment XPO collection to a DevExpress grid and hands saving, deleting and change checks
' to a SegmentPresenter created in the constructor. The Delete key and the navigator's Remove
' button both go through DeleteRecord. DeleteRecord asks the user to confirm and checks
' referential integrity. It then either has the presenter delete the current Segment or asks the
' host maintenance form to show the records that block the delete. The focused row's SegmentGUID
' and SegmentName cells give the record identity for both deleting and showing related records.
' Export, printing and filter reset act directly on GridView1.
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class SegmentView
    Implements ISegment, IMaintenanceControlGrid
    Private _baseMaintenance As IBaseMaintenance
    Private presenter As MPPresenter.SegmentPresenter
    Private _parent As BaseMaintenance

    ''' <summary>
    ''' These must match the grid column field names, because DeleteRecord and GetRecord look up
    ''' columns by these strings to read the focused row's key and name.
    ''' </summary>
    Const IDField = "SegmentGUID"
    Const FieldName = "SegmentName"

    Public Sub New(BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        ' MaintenanceGrid returns GridView1, so the shared helper changes this view's own grid.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        presenter = New MPPresenter.SegmentPresenter(Me)
        ' The host form is only used later, to open the related-records dialog from DeleteRecord
        ' and ShowRelatedRecords.
        _baseMaintenance = BaseMaintenance

        'Set Embedded Navigator Hints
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
    End Sub

    Private _editedList As DevExpress.Xpo.XPCollection(Of Data.Segment)
    Public Property SegmentList As DevExpress.Xpo.XPCollection(Of Data.Segment) Implements ISegment.SegmentList
        Get
            Return _editedList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Segment))
            ' Setting DataMember to empty makes the collection itself the grid's data source, and
            ' BestFitColumns then sizes the columns to the rows just bound.
            _editedList = value
            With MaintenanceGridControl
                .DataMember = ""
                .DataSource = _editedList
            End With
            GridView1.BestFitColumns()
        End Set
    End Property

    Public Sub AddNew() Implements ISegment.AddNew, IMaintenanceControlGrid.AddNew

    End Sub

    Public Sub ApplyChanges() Implements ISegment.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid currently returns True, so every call reaches presenter.Update.
        If IsValid() Then
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements ISegment.IsValid, IMaintenanceControlGrid.IsValid
        ' Do Validation on each edit field here
        Return True
    End Function

    Public Sub Cancel() Implements ISegment.Cancel, IMaintenanceControlGrid.Cancel

    End Sub

    ''' <summary>
    ''' The fileLocation argument is ignored; the export title is a fixed label plus the current
    ''' date formatted as yyyyMMdd.
    ''' </summary>
    Public Sub ExcelExport(fileLocation As String) Implements ISegment.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' We are replacing the fileLocation parameter with the default location for now
        MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - GST Codes ({Format(Now, "yyyyMMdd")})", Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when the grid reports a printer is available; otherwise the
        ' user gets a message and nothing is printed.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled keeps the grid from doing its own Delete key handling after
            ' DeleteRecord.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As System.Guid) As Boolean Implements ISegment.CanDeleteRecord
        Dim ri As New MPPresenter.MaintenanceReferentialIntegrity
        ' The decision belongs entirely to MaintenanceReferentialIntegrity, keyed by the Segment
        ' table enum and the record's GUID.
        Return ri.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Segment, RecordID)
    End Function

    Public Sub DeleteRecord() Implements ISegment.DeleteRecord, IMaintenanceControlGrid.DeleteRecord

        Dim response = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Cancel, or closing the box, leaves the data untouched.
        If response <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim KeyID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        Dim RecordName As String = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName))

        If CanDeleteRecord(KeyID) Then
            Dim gControl = GridView1.GridControl
            ' The object to delete is taken from the binding context's current item for the
            ' focused view's data source, not looked up by KeyID, so it relies on the grid's focus
            ' and the currency position agreeing.
            Dim Efficient = CType(gControl.BindingContext(gControl.FocusedView.DataSource).Current, Data.Segment)

            If Not IsNothing(Efficient) Then

                presenter.Delete(Efficient)
            End If
        Else
            ' When references exist, the host shows the blocking records using the key and the raw
            ' name value read above.
            _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Segment, KeyID, RecordName, False)
        End If

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Only Remove is intercepted, so the navigator's delete also goes through confirmation and
        ' the integrity check; Handled stops the navigator's built-in removal.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements ISegment.HasChanges, IMaintenanceControlGrid.HasChanges
        Return presenter.HasChanges
    End Function

    Public Sub ShowRelatedRecords() Implements ISegment.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        ' These initial values only satisfy the ByRef call, because GetRecord always overwrites
        ' both.
        Dim ID As Guid = Guid.Empty
        Dim RName As String = String.Empty

        GetRecord(ID, RName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Segment, ID, RName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        ' The name uses the cell's display text, unlike DeleteRecord, which reads the raw cell
        ' value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Show the Find rowor Clear the Grid Filter.
    ''' </summary>
    ''' <param name="ShowAutoFilterRow"></param>
    ''' <remarks>
    ''' When the option ShowAutoFilterRow is True, the Find row is displayed.
    ''' When ShowAutoFilterRow is set to False (default) then clear any applied filter effect on the complete grid.
    ''' </remarks>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        'Set to True will show up the design time find row.
        'Setting to false will hide the find row and also remove any current filter effects from th grid.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        ' The row colour settings are applied on every call, whatever the argument.
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        ' The active filter is cleared in both cases, so turning the filter row on also starts
        ' from an unfiltered grid.
        GridView1.ActiveFilter.Clear()
    End Sub

End Class
End Namespace
