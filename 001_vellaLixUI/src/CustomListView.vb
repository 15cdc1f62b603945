' Maintains custom lists in a DevExpress grid bound to an XPO collection of CustomList objects,
' and routes saving and deletion through a CustomListPresenter created with this control as its
' view. Setting CustomListList rebinds the grid. ApplyChanges asks the presenter to update, and
' HasChanges reads the presenter's unit of work. Both the Delete key and the navigator's remove
' button go through DeleteRecord. It confirms with the user, checks referential integrity, and
' then either deletes the focused object or passes the record to the base maintenance host so it
' can show the related records that block deletion.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.MPPresenter
Imports Vintasoft.Imaging

Namespace vellaLix.UI
Public Class CustomListView : Implements ICustomList, IMaintenanceControlGrid
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        ' Turns on the find panel and disables filters through the shared helper before the
        ' presenter exists, so the grid is set up before the presenter can touch it.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        presenter = New CustomListPresenter(Me)
        _baseMaintenance = BaseMaintenance

        'Change hints for navigator buttons
        MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Delete"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
    End Sub

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As CustomListPresenter
    ''' <summary>
    ''' Backing field for CustomListList; the same collection instance is the grid's data source.
    ''' </summary>
    Private _editedList As XPCollection(Of CustomList)

    Private Const IDField As String = "CustomListGUID"
    Private Const FieldName As String = "CustomListDescription"

    Public Property CustomListList As XPCollection(Of CustomList) Implements ICustomList.CustomListList
        Get
            Return _editedList
        End Get
        Set(value As XPCollection(Of CustomList))
            _editedList = value
            With MaintenanceGridControl
                ' Clearing DataMember makes the grid bind to the collection itself rather than to
                ' a member of it.
                .DataMember = ""
                .DataSource = _editedList
            End With
            ' Column widths are refitted after every rebind, so they match the newly assigned
            ' rows.
            GridView1.BestFitColumns()
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True unconditionally, so every call reaches presenter.Update.
        If IsValid() Then
            presenter.Update()
        End If
    End Sub
    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        Return True
    End Function
    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub
    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The sheet title ends with today's date as an eight-digit year, month and day stamp in
        ' parentheses.
        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Custom Lists ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub
    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when DevExpress reports printing is available; otherwise the
        ' user gets an information box instead of an error.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", _
                                "Printing Unavailable", _
                               Windows.Forms.MessageBoxButtons.OK, _
                               Windows.Forms.MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled stops the grid from running its own delete, so the
            ' confirmation and integrity check cannot be skipped.
            e.Handled = True
        End If
    End Sub
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        Dim chk As New MaintenanceReferentialIntegrity
        Return chk.OKToDelete(MaintenanceTables.CustomList, RecordID)
    End Function
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim x As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Any result other than OK, including closing the dialog, leaves the record untouched.
        If x <> vbOK Then Exit Sub

        ' The ID and description are read before the integrity check, so they are ready to pass to
        ' the related-records display if deletion is refused.
        Dim lRecID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        Dim sRecListName As String = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName))
        'Make sure we can delete the specified record
        If CanDeleteRecord(lRecID) Then
            With Me.GridView1.GridControl
                ' The object to delete is the binding context's current item for the focused
                ' view's source, not one rebuilt from cell values; the Nothing check covers a grid
                ' with no current row.
                Dim customList As CustomList = .BindingContext(.FocusedView.DataSource).Current
                If Not IsNothing(customList) Then
                    presenter.Delete(customList)
                End If
            End With
        Else
            _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.CustomList, lRecID, sRecListName, False)
        End If

    End Sub
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        'Override delete button
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Handling the click suppresses the navigator's built-in removal, for the same reason
            ' as the Delete key handler.
            e.Handled = True
        End If
    End Sub
    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Pending changes are judged by the presenter's unit of work, not by the grid's edit
        ' state.
        Return presenter.uOW.TrackingChanges
    End Function
    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim lRecId As Guid = Guid.Empty
        Dim sRecName As String = String.Empty
        ' GetRecord fills both variables by reference. It reads the name as display text, whereas
        ' DeleteRecord reads the raw cell value.
        GetRecord(lRecId, sRecName)
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.CustomList, lRecId, sRecName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub
    ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Every call also restyles the rows and clears the active filter, so toggling the auto-filter
    ''' row in either direction drops any filter already applied.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub


End Class
End Namespace
