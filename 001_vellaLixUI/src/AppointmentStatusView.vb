' A DevExpress grid control for maintaining appointment statuses. It binds an XPO collection to
' the grid, checks rows before saving, and hands the save to the presenter's Update. The presenter
' is built with this control, and its unit of work (uOW) is used for lookups, deletes and change
' tracking. The Delete key and the navigator's Remove button both go through DeleteRecord.
' DeleteRecord refuses IDs 0 to 7, asks the user to confirm, and checks referential integrity
' before deleting. If the check fails, the IBaseMaintenance host shows the related records
' instead.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI


Public Class AppointmentStatusView
    Inherits XtraUserControl
    Implements IAppointmentStatus
    Implements IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As AppointmentStatusPresenter

    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        ' This must come after InitializeComponent, because MaintenanceGrid returns GridView1,
        ' which InitializeComponent creates.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter gets this view. The list getter, the unit-of-work deletes and HasChanges
        ' all depend on it.
        presenter = New AppointmentStatusPresenter(Me)
        _baseMaintenance = BaseMaintenance

        'Hint for navigator buttons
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
    ''' These field names are used to look up columns by name in DeleteRecord and GetRecord.
    ''' </summary>
    Private Const IDField As String = "Id"
    Private Const FieldName As String = "DisplayName"

    ''' <summary>
    ''' The getter returns the presenter's collection. The setter only rebinds the grid's binding
    ''' source.
    ''' </summary>
    Public Property AppointmentStatusList As XPCollection(Of AppointmentStatus) Implements IAppointmentStatus.AppointmentStatusList
        Get
            Return presenter.AppointmentStatusList
        End Get
        Set(value As XPCollection(Of AppointmentStatus))
            With AppointmentStatusBindingSource
                ' Binding is suspended while the source is swapped, so the grid does not react to
                ' a half-set state. An empty DataMember binds the collection itself.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
            ' Columns are re-fitted to suit the newly bound data.
            GridView1.BestFitColumns()
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        AppointmentStatusBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' If any row fails the check, IsValid has already shown its message and nothing is sent to
        ' the presenter.
        If IsValid() Then presenter.Update()
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Dim bReturn As Boolean = True
        ' The loop stops at the first blank or whitespace-only name, so only one message appears
        ' however many rows are blank. An empty list passes.
        For Each oAppointmentStatus As AppointmentStatus In AppointmentStatusBindingSource.List
            If String.IsNullOrWhiteSpace(oAppointmentStatus.DisplayName) Then
                XtraMessageBox.Show("Status Display Name must be filled in.  Please check all Appointment Statuses.", "Status Display Name missing", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReturn = False
                Exit For
            End If
        Next
        Return bReturn
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        ' This cancels only the edit of the binding source's current item.
        AppointmentStatusBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The sheet title carries the current date in yyyyMMdd form.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Appointment Status ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown

        Select Case e.KeyCode
            Case Keys.Delete
                DeleteRecord()
                ' Marking the key as handled stops the grid's own delete, so rows are removed only
                ' through DeleteRecord's checks.
                e.Handled = True
        End Select

    End Sub

    Public Function CanDeleteRecord(RecordID As Integer) As Boolean
        Dim lpresenter As MPPresenter.MaintenanceReferentialIntegrity = New MPPresenter.MaintenanceReferentialIntegrity
        ' Asks the referential-integrity presenter whether this appointment-status ID can be
        ' removed.
        Return lpresenter.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        Dim iSystemStatusID As Integer

        iSystemStatusID = GridView1.GetFocusedRowCellValue(colID)
        ' For example, ID 3 shows the message and returns, while ID 8 goes on to the confirm
        ' prompt. "And" evaluates both comparisons.
        If iSystemStatusID >= 0 And iSystemStatusID <= 7 Then
            XtraMessageBox.Show("Sorry, you may not delete a System Status value - you can make it Inactive to prevent it showing.", "System Status", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim DR As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If DR = Windows.Forms.DialogResult.OK Then

            Dim id As Integer = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))

            ' Grab the name field (if there is one)
            Dim strName As String = ""
            ' If the focused row has no display name, strName stays empty for the related-records
            ' call.
            If GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)) IsNot Nothing Then
                strName = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)).ToString()
            End If

            If CanDeleteRecord(id) Then
                ' The object is found by Id in the presenter's unit of work, so the delete is
                ' tracked there along with the other pending changes.
                Dim obj As AppointmentStatus = presenter.uOW.FindObject(Of AppointmentStatus)(CriteriaOperator.Parse("Id = ?", id))
                If obj IsNot Nothing Then presenter.uOW.Delete(obj)
            Else
                ' When deletion is refused, the records that reference this ID are shown, using
                ' the name gathered above.
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, id, strName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.Remove
                DeleteRecord()
                ' As with the Delete key, the navigator's own removal is suppressed in favour of
                ' DeleteRecord.
                e.Handled = True
        End Select
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first pushes any pending grid value into its object, so TrackingChanges
        ' reflects it.
        AppointmentStatusBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim id As Integer
        Dim strName As String = String.Empty

        ' Both values are filled by reference from the focused row.
        GetRecord(id, strName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.AppointmentStatus, id, strName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Integer, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        ' The name is the cell's display text rather than its raw value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the auto-filter row, this call sets the row colour and even/odd
        ' appearances and clears any active filter, every time it is called.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Dim iSystemStatusID As Integer

        iSystemStatusID = GridView1.GetFocusedRowCellValue(colID)

        ' A row with an ID from 0 to 7 that is not the new-item row can only be edited in the
        ' Inactive and Color columns. For example, ID 5 on DisplayName is blocked, ID 5 on
        ' Inactive opens the editor, and ID 12 is editable everywhere.
        If (Not GridView1.IsNewItemRow(GridView1.FocusedRowHandle) AndAlso (iSystemStatusID <= 7 And iSystemStatusID >= 0)) AndAlso
                Not (GridView1.FocusedColumn.Equals(colInactive) Or GridView1.FocusedColumn.Equals(colColor)) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        ' Only the new-item row is checked here; existing rows are checked by IsValid when changes
        ' are applied.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' This catches Nothing or an exactly empty string. A whitespace-only name passes here
            ' but is rejected by IsValid at save.
            If IsNothing(GridView1.GetFocusedRowCellValue(colDisplayName)) OrElse GridView1.GetFocusedRowCellValue(colDisplayName).Equals(String.Empty) Then
                e.ErrorText = "Status cannot be left blank." & vbNewLine
                e.Valid = False
            End If
        End If


    End Sub

End Class


End Namespace
