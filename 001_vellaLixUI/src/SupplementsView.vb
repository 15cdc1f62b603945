' Hosts a grid for maintaining supplement records and acts as the view for a supplements
' presenter. The presenter supplies the collection, and the view binds it through a binding
' source. Grid edits are committed to the binding source before the presenter saves them or
' reports pending changes. Deletions from the Delete key and from the navigator's Remove button
' both go through one confirmed path. That path first checks referential integrity and either
' deletes the object or hands the record to the base maintenance host to list the records that
' depend on it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Namespace vellaLix.UI
Public Class SupplementsView : Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IMaintenanceControlGrid
    Implements MPPresenter.ISupplements

    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    ''' <summary>
    ''' Replaced with a new instance on every CanDeleteRecord call, so it holds no state between
    ''' deletions.
    ''' </summary>
    Private _mri As MPPresenter.MaintenanceReferentialIntegrity

    Private presenter As MPPresenter.SupplementsPresenter

    ''' <summary>
    ''' These two grid column field names are how every method here reads the focused row's key and
    ''' its display name.
    ''' </summary>
    Private Const IDField As String = "SupplementGUID"
    Private Const FieldName As String = "SupplementDescription"

    Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' The presenter receives this control as its ISupplements view, and the SupplementsList
        ' getter below reads its collection back from the presenter.
        presenter = New MPPresenter.SupplementsPresenter(Me)

        _baseMaintenance = BaseMaintenance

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

    Public Property SupplementsList As DevExpress.Xpo.XPCollection(Of Data.Supplements) Implements MPPresenter.ISupplements.SupplementsList
        Get
            Return presenter.SupplementsList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Supplements))
            ' Binding is suspended while the data source is swapped, so the grid is not refreshed
            ' against a half-replaced source.
            With SupplementsBindingSource
                .SuspendBinding()
                .DataSource = value
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        SupplementsBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            '-- BindingSource End Edit and Save only
            SupplementsBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        SupplementsBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The title ends with a yyyyMMdd stamp, for example "(20XXMMDD)", which makes exports from
        ' different days easy to tell apart.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Supplements ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' Marking the key as handled stops the grid's own Delete processing, so removal always
        ' goes through the confirmation and integrity check.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean
        _mri = New MPPresenter.MaintenanceReferentialIntegrity
        Return _mri.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Supplement, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        If XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            ' The key is read from the focused row before the check, and the display text is kept
            ' only for the related-records dialog.
            Dim _RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
            Dim _RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
            If CanDeleteRecord(_RecordID) Then
                ' Lookup finds the object by its key in the bound collection; if no match is
                ' found, nothing happens.
                Dim obj = SupplementsList.Lookup(_RecordID)
                If obj IsNot Nothing Then obj.Delete()
            Else
                ' When the record is still referenced, nothing is deleted, and the user is shown
                ' the blocking related records instead.
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Supplement, _RecordID, _RecordName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' The built-in Remove button is intercepted and marked handled, so the navigator cannot
        ' delete a row without confirmation or the integrity check.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub
    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' An open edit is committed first, so an unfinished cell change is counted when the unit
        ' of work is asked whether it is tracking changes.
        SupplementsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Nothing gives Guid.Empty here, and GetRecord overwrites both values through ByRef from
        ' the focused row.
        Dim _RecordID As Guid = Nothing
        Dim _RecordName As String = String.Empty

        GetRecord(_RecordID, _RecordName)

        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Supplement, _RecordID, _RecordName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the filter row, each call also reapplies the row colours and clears any
        ' active filter.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

End Class
End Namespace
