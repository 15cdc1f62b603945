' Provides a grid maintenance control for custom list items, bound to an XPO collection that
' arrives through the ICustomListItem interface. The constructor creates a CustomListItemPresenter
' around this control, and the presenter's Update and Delete carry out the saves and removals
' started from the grid. Rows are checked in GridView1's ValidateRow before they are committed.
' Deletes from the Delete key or the navigator's Remove button both go through DeleteRecord, which
' asks for confirmation and checks referential integrity first. HasChanges reports the presenter's
' unit-of-work tracking state.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
Public Class CustomListItemView
    Implements ICustomListItem, IMaintenanceControlGrid
    ''' <summary>
    ''' The host maintenance screen, used to show the records that relate to the focused item.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As CustomListItemPresenter
    Private _editedList As XPCollection(Of CustomListItem)

    ''' <summary>
    ''' These must match the grid's column field names, because the GridView1.Columns lookups use
    ''' them to read the focused row.
    ''' </summary>
    Const IDField As String = "CustomListItemGUID" 'ID Column Name
    Const FieldName As String = "ItemName"

#Region "Constructors"
    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        'Wire up the presenter
        presenter = New CustomListItemPresenter(Me)

        _baseMaintenance = BaseMaintenance

        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Delete"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"

    End Sub
#End Region

#Region "ICustomListItem Implementation"

    Property CustomListItemList() As XPCollection(Of CustomListItem) Implements ICustomListItem.CustomListItemList
        Get
            Return _editedList
        End Get
        Set(value As XPCollection(Of CustomListItem))
            _editedList = value
            With MaintenanceGridControl
                ' DataMember is cleared so that the grid binds to the collection itself rather
                ' than to a member inside it.
                .DataMember = ""
                .DataSource = _editedList
            End With
            GridView1.BestFitColumns()
        End Set
    End Property
    Sub AddNew() Implements ICustomListItem.AddNew, IMaintenanceControlGrid.AddNew
        'Not applied here
    End Sub
    Sub ApplyChanges() Implements ICustomListItem.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid always returns True, so Update always runs; per-row checks happen in
        ' GridView1_ValidateRow instead.
        If IsValid() = True Then
            presenter.Update()
        End If
    End Sub
    Function IsValid() As Boolean Implements ICustomListItem.IsValid, IMaintenanceControlGrid.IsValid
        IsValid = True
    End Function
    Sub Cancel() Implements ICustomListItem.Cancel, IMaintenanceControlGrid.Cancel
        'Not applied here
    End Sub
    Sub ExcelExport(fileLocation As String) Implements ICustomListItem.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The sheet title ends with an eight-digit year-month-day stamp of the current date.
        MainForm.ExportReportToExcel(Me.GridView1, "Data Maintenance - Custom Items (" & Format(Date.Now, "yyyyMMdd") & ")", Nothing)
    End Sub
    Sub PrintGrid() Implements ICustomListItem.PrintGrid, IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "UI Events"

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' Handled is set so that the grid does not also act on Delete after DeleteRecord has dealt
        ' with it.
        If e.KeyCode = Keys.Delete Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        Return New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.CustomListItem, RecordID)
    End Function

    Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        ' Any answer other than OK, including closing the box, leaves the record untouched.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        'Code to retrieve the values of the selected row and the required columns.
        With Me.GridView1
            Dim RecordId As Guid, RecordName As String

            ' The cell value is an Object and is converted to Guid implicitly; the name is read as
            ' the raw value here, whereas GetRecord uses the display text.
            RecordId = .GetFocusedRowCellValue(.Columns(IDField))
            RecordName = .GetFocusedRowCellValue(.Columns(FieldName))

            'Continue only if OK to delete    
            If CanDeleteRecord(RecordId) = True Then
                With .GridControl
                    ' The item to delete is the current position of the currency manager for the
                    ' focused view's data source, not the row read through GetFocusedRowCellValue
                    ' above.
                    Dim Item = CType(CType(.BindingContext(.FocusedView.DataSource), BindingManagerBase).Current, CustomListItem)

                    If Not IsNothing(Item) Then
                        presenter.Delete(Item)
                    End If

                End With
            Else
                ' When referential integrity refuses the delete, the host lists the records that
                ' refer to this item instead.
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.CustomListItem, RecordId, RecordName, False)
            End If
        End With

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Only Remove is taken over; every other navigator button keeps the grid's built-in
        ' behaviour.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Function HasChanges() As Boolean Implements ICustomListItem.HasChanges, IMaintenanceControlGrid.HasChanges
        Return presenter.uOW.TrackingChanges
    End Function

    Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Both values are initialized so that they are defined before GetRecord fills them by
        ' reference.
        Dim RecordId As Guid = Guid.Empty, RecordName As String = String.Empty
        GetRecord(RecordId, RecordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.CustomListItem, RecordId, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        With Me.GridView1
            RecordID = .GetFocusedRowCellValue(.Columns(IDField))
            ' Display text is used for the name, so the host sees the value as it is shown in the
            ' grid.
            RecordName = .GetFocusedRowCellDisplayText(.Columns(FieldName))
        End With
    End Sub
#End Region


    WriteOnly Property CustomListList() As XPCollection(Of CustomList) Implements ICustomListItem.CustomListList
        Set(value As XPCollection(Of CustomList))
            ' Supplies the list choices to ddCustomList.
            ddCustomList.DataSource = value
        End Set
    End Property

    ReadOnly Property ClientLayoutFileLocation() As String Implements ICustomListItem.ClientLayoutFileLocation
        Get
            Return ClientLayoutHelper.GetLayoutFile()
        End Get
    End Property

    ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements ICustomListItem.MaintenanceGrid, IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        'Validate Row
        Dim view As ColumnView = CType(sender, ColumnView)
        ' The column name is hard-coded here rather than using FieldName, although both hold
        ' "ItemName".
        Dim ItemNameCol As GridColumn = view.Columns("ItemName")
        Dim ItemName As String = view.GetRowCellValue(e.RowHandle, ItemNameCol)
        ' Both Nothing and an empty string fail. Each failing check sets its own column error, so
        ' one row can show two errors at once.
        If String.IsNullOrEmpty(ItemName) Then
            e.Valid = False
            view.SetColumnError(ItemNameCol, "An Item Name must be Entered")
        End If

        Dim ListCol As GridColumn = view.Columns("CustomListGUID")
        ' A Nothing cell converts to Guid.Empty, so a row with no list selected fails the
        ' Guid.Empty comparison below.
        Dim listguid As Guid = view.GetRowCellValue(e.RowHandle, ListCol)
        If IsNothing(listguid) OrElse Guid.Empty.Equals(listguid) Then
            e.Valid = False
            view.SetColumnError(ListCol, "A List must be Selected")
        End If


    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction suppresses the grid's default error message. The column errors set in
        ' ValidateRow remain as the only feedback, and the invalid row is not committed.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements ICustomListItem.SetAutoFilterRow, IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the filter row, each call reapplies the row colours and clears any
        ' active filter, so switching the filter row off also removes filters already typed into
        ' it.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub
End Class
End Namespace
