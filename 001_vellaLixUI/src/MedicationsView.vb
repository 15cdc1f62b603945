' A user control that lists medications in an editable grid and carries out maintenance commands
' from a host screen through a MedicationsPresenter. The presenter's collection reaches the grid
' through the MedicationsList setter and MedicationsBindingSource. Edits reach the presenter only
' after EndEdit commits the current row. The Delete key and the navigator's Remove button both go
' through DeleteRecord, which asks for confirmation and checks referential integrity. It then
' either deletes the XPO object or asks the host to list the records that block deletion.
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.MPPresenter
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class MedicationsView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IMedications, IMaintenanceControlGrid

    ''' <summary>
    ''' Host maintenance screen, used to show related records when a medication cannot be deleted
    ''' and on request.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance

    Dim presenter As MedicationsPresenter

    ''' <summary>
    ''' Grid column names used to read the focused row's key and display name, so they must match
    ''' columns defined in GridView1.
    ''' </summary>
    Private Const IDField = "MedicationGUID"
    Private Const FieldName = "Medication"

    Sub New(BaseMaintenance As IBaseMaintenance)
        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent because GridView1 must already exist.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' Add any initialization after the InitializeComponent() call.
        presenter = New MedicationsPresenter(Me)
        _BaseMaintenance = BaseMaintenance
        'set navigator captions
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
    ''' The getter returns the presenter's collection, while the setter only rebinds the grid.
    ''' </summary>
    Public Property MedicationsList As XPCollection(Of Data.Medications) Implements IMedications.MedicationsList
        Get
            Return presenter.MedicationsList
        End Get
        Set(value As XPCollection(Of Data.Medications))
            With MedicationsBindingSource
                ' Binding is suspended while the source is swapped, and an empty DataMember binds
                ' the collection itself rather than a property of it.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        MedicationsBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' EndEdit pushes the pending row edit into the bound object before the presenter persists
        ' changes.
        If IsValid() Then
            MedicationsBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        MedicationsBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title ends with the current date as an eight-digit year-month-day stamp in
        ' brackets.
        MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - Medications ({Format(DateTime.Now, "yyyyMMdd")})", Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when the grid reports printing is possible, and a message is
        ' shown otherwise.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Routes the Delete key through the confirmed delete path, and Handled stops the grid's
        ' own handling of the key.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean Implements IMedications.CanDeleteRecord
        Dim ri As New MaintenanceReferentialIntegrity
        ' Deletion is allowed only if MaintenanceReferentialIntegrity finds no blocking references
        ' to this record in the Medications table.
        Return ri.OKToDelete(MaintenanceTables.Medications, RecordID)

    End Function


    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim result As DialogResult

        result = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Key and display text are read from the focused row before any deletion, and the name is
        ' needed only for the related-records view.
        Dim RecordID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

        If CanDeleteRecord(RecordID) Then
            Dim item As Data.Medications = MedicationsList.Lookup(RecordID)
            ' Lookup finds the object by key in the bound collection, and if no object matches,
            ' nothing is deleted.
            If Not item Is Nothing Then item.Delete()
            ' Leaving here ensures the related-records view appears only when deletion was
            ' refused.
            Exit Sub
        End If

        _BaseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.Medications, RecordID, RecordName, False)

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        'intercept delete button
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Stops the navigator from removing the row itself, so every removal passes through
            ' confirmation and the integrity check.
            e.Handled = True 'default handling does not occur
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Committing the current edit first makes an unfinished cell change count in the unit of
        ' work's tracking.
        MedicationsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.Medications, RecordID, RecordName, False)
    End Sub

    ''' <summary>
    ''' Returns the focused row's key and display name through ByRef parameters, using the same
    ''' columns as DeleteRecord.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        ' Every call also resets row colours and clears the active filter, so toggling the filter
        ' row discards existing filter criteria.
        GridView1.ActiveFilter.Clear()
    End Sub

End Class
End Namespace
