' A DevExpress grid control for maintaining occupation records, acting as the view for an
' OccupationsPresenter that it creates itself. The presenter supplies the XPO collection through
' the OccupationsList setter, which rebinds OccupationsBindingSource. Reads of that property come
' back from the presenter. Grid edits go through the binding source and are pushed to the
' presenter by ApplyChanges, and HasChanges asks the presenter's uOW object. The Delete key and
' the navigator's Remove button both lead to DeleteRecord, which asks for confirmation, checks
' referential integrity, and otherwise has the host show the related records.
Namespace vellaLix.UI
Public Class OccupationsView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IOccupationsPresenter, IMaintenanceControlGrid

    ''' <summary>
    ''' The host passed into the constructor, used by DeleteRecord and ShowRelatedRecords to display
    ''' related records.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.OccupationsPresenter
    ''' <summary>
    ''' These must match the grid's column field names, because the focused row's key and display
    ''' name are read through them.
    ''' </summary>
    Private Const IDField As String = "OccupationGUID"
    Private Const FieldName As String = "Occupation"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter is created after InitializeComponent, so the binding source and grid
        ' already exist if the presenter calls back into this view.
        presenter = New MPPresenter.OccupationsPresenter(Me)
        _baseMaintenance = BaseMaintenance

        'Set up the tooltips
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

    ''' <summary>
    ''' The getter returns the presenter's collection, not the binding source's data source. A value
    ''' set here is only seen on read if the presenter holds the same collection.
    ''' </summary>
    Public Property OccupationsList() As DevExpress.Xpo.XPCollection(Of Data.Occupations) Implements MPPresenter.IOccupationsPresenter.OccupationsList
        Get
            Return presenter.OccupationsList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Occupations))
            With OccupationsBindingSource
                ' Binding is suspended while the data source is swapped so the grid does not react
                ' to the half-changed state. An empty DataMember binds to the collection itself.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements MPPresenter.IOccupationsPresenter.AddNew, IMaintenanceControlGrid.AddNew
        OccupationsBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements MPPresenter.IOccupationsPresenter.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so this guard currently always passes.
        If IsValid() Then
            ' The pending row edit is committed to the collection first, so presenter.Update
            ' includes the row being edited.
            OccupationsBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements MPPresenter.IOccupationsPresenter.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements MPPresenter.IOccupationsPresenter.Cancel, IMaintenanceControlGrid.Cancel
        OccupationsBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements MPPresenter.IOccupationsPresenter.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The report title ends with the current date formatted as eight digits, year first.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Occupations ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    ''' <summary>
    ''' Prints the maintenance list
    ''' </summary>
    Public Sub PrintGrid() Implements MPPresenter.IOccupationsPresenter.PrintGrid, IMaintenanceControlGrid.PrintGrid
        ' Print preview is opened only when a printing system is available; otherwise the user
        ' gets a message instead.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' The Delete key goes through the same confirmed delete path. Handled stops the grid's own
        ' key handling.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub
    Public Function CanDeleteRecord(ByVal RecordID As System.Guid) As Boolean Implements MPPresenter.IOccupationsPresenter.CanDeleteRecord
        ' A new integrity checker is built on each call and asked about this record's key in the
        ' Occupations table.
        Return (New vellaLix.MPPresenter.MaintenanceReferentialIntegrity).OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Occupations, RecordID)
    End Function
    Public Sub DeleteRecord() Implements MPPresenter.IOccupationsPresenter.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        Dim msgBox As DialogResult

        msgBox = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

        If msgBox = DialogResult.OK Then
            ' The focused row is read only after the user confirms. Its key cell value is
            ' converted to a Guid.
            Dim RecordID As System.Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
            Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

            ' Check if we can delete
            If CanDeleteRecord(RecordID) Then
                ' The record is found by key in the presenter's collection. If Lookup returns
                ' Nothing, nothing is deleted.
                Dim objDelete As Data.Occupations = OccupationsList.Lookup(RecordID)
                If objDelete IsNot Nothing Then
                    objDelete.Delete()
                End If
            Else
                ' We have records related. If we delete the record they will all be deleted as well
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Occupations, RecordID, RecordName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' We handle the Delete Button
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements MPPresenter.IOccupationsPresenter.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first makes an in-progress cell edit count as a tracked change.
        OccupationsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements MPPresenter.IOccupationsPresenter.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As System.Guid = Guid.Empty
        Dim RecordName As String = String.Empty

        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Occupations, RecordID, RecordName, False)

    End Sub

    ''' <summary>
    ''' Both values are returned through ByRef parameters, taken from the focused row's key and name
    ''' columns.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As System.Guid, ByRef RecordName As String)

        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, this restyles the rows and clears any active filter, so
    ''' every call drops existing filters.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        With GridView1
            .OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
            .Appearance.Row.BackColor = Color.PowderBlue
            .Appearance.Row.Options.UseBackColor = True
            .OptionsView.EnableAppearanceEvenRow = True
            .OptionsView.EnableAppearanceOddRow = True
            .ActiveFilter.Clear()
        End With
    End Sub
End Class
End Namespace
