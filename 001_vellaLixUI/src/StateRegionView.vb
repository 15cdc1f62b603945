' Grid control for maintaining `StateRegion` records. It binds an XPO collection through
' `StateRegionBindingSource`, hands saving to `StateRegionPresenter`, and uses the
' `IBaseMaintenance` host to show related records. The Delete key and the navigator's Remove
' button both go through `DeleteRecord`. That method asks for confirmation, runs a
' referential-integrity check against the State table, and then either deletes the focused row or
' shows the records that block the delete. `HasChanges` and `ApplyChanges` both call `EndEdit`
' first, so an open cell edit counts as a change and is saved.
Imports vellaLix.MPPresenter
Namespace vellaLix.UI
Public Class StateRegionView
    Implements IStateRegion
    Implements IMaintenanceControlGrid
    ''' <summary>
    ''' Host that displays the related-records dialogs when a delete is blocked or when related
    ''' records are requested.
    ''' </summary>
    Private _baseMaintenance As vellaLix.MPPresenter.IBaseMaintenance
    Private presenter As StateRegionPresenter
    Private _parent As BaseMaintenance
    ''' <summary>
    ''' Column names used to read the focused row's ID and description. They must match the grid's
    ''' column names.
    ''' </summary>
    Private Const IDField As String = "StateID"
    Private Const FieldName As String = "StateRegion"


    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter is created after `InitializeComponent`, so the grid and binding source
        ' already exist when it receives this view.
        presenter = New StateRegionPresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' Sets tooltip text for each navigator button.
        Dim nbb = Me.MaintenanceGridControl.EmbeddedNavigator.Buttons

        nbb.Append.Hint = "Add"
        nbb.CancelEdit.Hint = "Cancel Edit"
        nbb.Edit.Hint = "Edit"
        nbb.EndEdit.Hint = "End Edit"
        nbb.First.Hint = "First"
        nbb.Last.Hint = "Last"
        nbb.Next.Hint = "Next"
        nbb.NextPage.Hint = "Next Page"
        nbb.Prev.Hint = "Previous"
        nbb.PrevPage.Hint = "Previous Page"
        nbb.Remove.Hint = "Remove"
    End Sub

#Region "IStateRegion Implementation"

    Public Property StateRegionList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.StateRegion) Implements IStateRegion.StateRegionList
        Get
            ' The getter returns the presenter's collection, not whatever the binding source
            ' currently holds.
            Return presenter.StateRegionList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.StateRegion))
            With StateRegionBindingSource
                ' Binding is suspended while the source is swapped so the grid updates once.
                ' Columns are then fitted to the new data.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
            GridView1.BestFitColumns()
        End Set
    End Property

    ''' <summary>
    ''' Adds a new StateRegion
    ''' </summary>
    Public Sub AddNew() Implements IStateRegion.AddNew, IMaintenanceControlGrid.AddNew
        StateRegionBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' Saves all changes to the database.
    ''' </summary>
    Public Sub ApplyChanges() Implements IStateRegion.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' `IsValid` always returns True here, so any open edit is ended and the presenter's
        ' `Update` runs on every call.
        If IsValid() Then
            ' Ends the current edit before `Update`, so a cell still being edited is written to
            ' the object before saving.
            StateRegionBindingSource.EndEdit()
            presenter.Update()
        End If

    End Sub

    Public Function IsValid() As Boolean Implements IStateRegion.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function
    Public Sub Cancel() Implements IStateRegion.Cancel, IMaintenanceControlGrid.Cancel
        StateRegionBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IStateRegion.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The export title carries today's date as yyyyMMdd, for example "Data Maintenance - State
        ' Region (20240131)".
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - State Region ({0})", Format(Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IStateRegion.PrintGrid, IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable = True Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key as handled keeps the grid from deleting the row itself without
            ' confirmation and the integrity check.
            e.Handled = True

        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Integer) As Boolean Implements IStateRegion.CanDeleteRecord
        ' Checks the record ID against the State table, using a fresh checker on each call.
        Return (New MaintenanceReferentialIntegrity()).OKToDelete(ApplicationEnums.MaintenanceTables.State, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IStateRegion.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        Dim msg As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If msg <> DialogResult.OK Then Exit Sub

        ' The ID and description are read before the check so the blocked-delete dialog can show
        ' them.
        Dim nID As Integer = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        Dim sDesc As String = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName))

        'Check if can delete
        If CanDeleteRecord(nID) Then
            With GridView1.GridControl
                ' Deletes only when the grid's current binding item is a `StateRegion` that is not
                ' Nothing.
                If Not IsNothing(CType(.BindingContext(.FocusedView.DataSource).Current, Data.StateRegion)) Then
                    GridView1.DeleteRow(GridView1.FocusedRowHandle)
                End If
            End With
        Else
            ' When the delete is refused, the host lists the records that still reference this ID.
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.State, nID, sDesc, False)
        End If
    End Sub


    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Routes the Remove button through the same confirmation and integrity check as the
            ' Delete key.
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first means a pending cell change is seen by the unit of work's change
        ' tracking.
        Me.StateRegionBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function


    ''' <summary>
    ''' Check if Can delete and show related records
    ''' </summary>
    Public Sub ShowRelatedRecords() Implements IStateRegion.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords

        Dim nID As Integer = 0
        Dim sDesc As String = String.Empty

        GetRecord(nID, sDesc)

        ' Shows related records for the focused row without attempting a delete.
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.State, nID, sDesc, False)

    End Sub

    ''' <summary>
    ''' Get the focused record details
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Integer, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        ' Uses the cell's display text, while `DeleteRecord` reads the raw cell value for the
        ' description.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' The row colour and even/odd appearance are applied, and the active filter is cleared,
        ' whatever value is passed in.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub MaintenanceGridControl_Click(sender As Object, e As EventArgs) Handles MaintenanceGridControl.Click

    End Sub
End Class
End Namespace
