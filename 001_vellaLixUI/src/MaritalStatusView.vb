' A DevExpress grid view for maintaining marital status records, paired with a
' MaritalStatusPresenter that the constructor creates with this view. The setter binds the
' collection it receives to the binding source, and the getter reads the list back from the
' presenter. Edits go from the grid through the binding source. ApplyChanges commits the pending
' edit and then asks the presenter to Update, while HasChanges reads the presenter's unit of work.
' Deletion starts from the Delete key or the navigator Remove button, asks for confirmation and
' checks referential integrity. It then either deletes the looked-up object or passes the record
' to the base maintenance host to list the records that block it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Container

Namespace vellaLix.UI

Public Class MaritalStatusView
    Implements vellaLix.MPPresenter.IMaritalStatus, IMaintenanceControlGrid

    ''' <summary>
    ''' Host maintenance screen, kept so that delete and related-record requests can be handed back
    ''' to it.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.MaritalStatusPresenter
    ''' <summary>
    ''' Column field names used to read the focused row's key and display text; they must match the
    ''' grid's column FieldNames.
    ''' </summary>
    Private Const IDField As String = "MaritalStatusGUID"
    Private Const FieldName As String = "MaritalStatus_"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        ' This call is required by the designer.
        Me.InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' Add any initialization after the InitializeComponent() call.
        presenter = New MPPresenter.MaritalStatusPresenter(Me)
        _baseMaintenance = BaseMaintenance

        'Set grid navigator hints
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

    Public Property MaritalStatusList() As DevExpress.Xpo.XPCollection(Of Data.MaritalStatus) Implements MPPresenter.IMaritalStatus.MaritalStatusList
        Get
            Return presenter.MaritalStatusList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.MaritalStatus))
            ' Suspending binding around the swap lets the grid rebind once to the new collection,
            ' and an empty DataMember binds to the collection itself rather than to a property of
            ' it.
            With MaritalStatusBindingSource
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements MPPresenter.IMaritalStatus.AddNew, IMaintenanceControlGrid.AddNew
        MaritalStatusBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements MPPresenter.IMaritalStatus.ApplyChanges, IMaintenanceControlGrid.ApplyChanges

        If IsValid() Then
            ' EndEdit pushes the row being edited into its object first, so the presenter's Update
            ' sees the latest values.
            MaritalStatusBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements MPPresenter.IMaritalStatus.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements MPPresenter.IMaritalStatus.Cancel, IMaintenanceControlGrid.Cancel
        MaritalStatusBindingSource.CancelEdit()
    End Sub


    Public Sub ExcelExport(ByVal fileLocation As String) Implements MPPresenter.IMaritalStatus.Export, IMaintenanceControlGrid.ExcelExport
        ' The export title embeds the current date as yyyyMMdd, so each day's export gets a
        ' distinct name.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Marital Status ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements MPPresenter.IMaritalStatus.PrintGrid, IMaintenanceControlGrid.PrintGrid
        ' When no printer is available, a message is shown instead of the preview.
        If MaintenanceGridControl.IsPrintingAvailable Then MaintenanceGridControl.ShowPrintPreview() Else DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Allows user to delete item by pressing delete key.
    ''' </summary>
    ''' <param name="sender">The Gridview</param>
    ''' <param name="e">A keyEvent containing the Key pressed</param>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled stops the grid from acting on Delete itself after the
            ' confirmation flow has run.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As System.Guid) As Boolean Implements MPPresenter.IMaritalStatus.CanDeleteRecord
        ' Asks the referential integrity check whether any other table still refers to this
        ' marital status before a delete is allowed.
        Return New MPPresenter.MaintenanceReferentialIntegrity().OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.MaritalStatus, RecordID)
    End Function

    Public Sub DeleteRecord() Implements MPPresenter.IMaritalStatus.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        Dim confirm = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Any answer other than OK, including closing the dialog, leaves the record untouched.
        If confirm <> DialogResult.OK Then Exit Sub
        Dim RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
        If CanDeleteRecord(RecordID) Then
            ' Lookup finds the object by key in the bound collection. If it is not there, nothing
            ' is deleted and no message appears.
            Dim obj = MaritalStatusList.Lookup(RecordID)
            If obj IsNot Nothing Then
                obj.Delete()
            End If
        Else
            ' When the record is still referenced, the host is asked to show the blocking records
            ' under the record's display name instead of deleting it.
            _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.MaritalStatus, RecordID, RecordName, False)
        End If
    End Sub

    ''' <summary>
    ''' Handles clicking of the Delete Icon in the embedded navigator.
    ''' </summary>
    ''' <param name="sender">the Grid</param>
    ''' <param name="e">The ButtonClick event containing the button clicked</param>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Only Remove is intercepted. Every other navigator button keeps its default behaviour
        ' because e.Handled stays False.
        If Not e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then Exit Sub
        DeleteRecord()
        e.Handled = True
    End Sub

    Public Function HasChanges() As Boolean Implements MPPresenter.IMaritalStatus.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first ensures that a cell still being typed into counts toward
        ' TrackingChanges.
        MaritalStatusBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements MPPresenter.IMaritalStatus.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        ' Initial values are required because both are passed ByRef; GetRecord overwrites them
        ' from the focused row.
        Dim resID = Guid.Empty
        Dim resName As String = String.Empty
        GetRecord(resID, resName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.MaritalStatus, resID, resName, False)
    End Sub

    ''' <summary>
    ''' Reads the same two focused-row values that DeleteRecord uses, returning them through ByRef
    ''' parameters.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the filter row, this reapplies the row colours and clears the active
        ' filter, so turning the row off also drops any filter typed into it.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub


End Class
End Namespace
