' A maintenance grid for editing custom list field records bound to an XPO collection, with a
' lookup of custom lists for each row. A presenter built in the constructor with this view
' performs updates and deletes and exposes the unit of work checked by HasChanges. Both the Delete
' key and the navigator's Remove button go through DeleteRecord, which asks for confirmation,
' checks referential integrity, and then either deletes through the presenter or asks the host
' maintenance object to list the blocking records. Row validation requires a field name and a
' selected list before a row is accepted.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter
Imports vellaLix.MPPresenter.ApplicationEnums
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class CustomListFieldView
    Implements ICustomListField, IMaintenanceControlGrid

    ''' <summary>
    ''' Supplies Update, Delete and the unit of work whose TrackingChanges flag HasChanges reports.
    ''' </summary>
    Dim presenter As CustomListFieldPresenter
    ''' <summary>
    ''' Host maintenance object used to display records that reference the focused row.
    ''' </summary>
    Private WithEvents _baseMaintenance As vellaLix.MPPresenter.IBaseMaintenance
    Dim _editedList As DevExpress.Xpo.XPCollection(Of Data.CustomListField)

    ''' <summary>
    ''' Bound column names used to read the focused row's id and name; they must match the grid's
    ''' column field names or lookups by name fail.
    ''' </summary>
    Const IDField As String = "CustomListFieldGUID"
    Const FieldName As String = "CustomListFieldName"

    Public Sub New(BaseMaintenance As vellaLix.MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' The presenter receives this view through ICustomListField and is created after
        ' InitializeComponent, so the grid and lookup controls exist by then.
        presenter = New CustomListFieldPresenter(Me)

        ' Add any initialization after the InitializeComponent() call.
        _baseMaintenance = BaseMaintenance


        ' Tooltips shown over the grid's embedded navigator buttons.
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

    Public Property CustomListFieldList As DevExpress.Xpo.XPCollection(Of Data.CustomListField) Implements ICustomListField.CustomListFieldList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.CustomListField))
            _editedList = value

            With MaintenanceGridControl
                ' DataMember is cleared so the grid binds to the collection itself rather than to
                ' a member within it.
                .DataMember = ""
                .DataSource = _editedList
            End With
            ' Columns are sized to the data just bound.
            GridView1.BestFitColumns()
        End Set
        Get
            Return _editedList
        End Get
    End Property

    Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so Update always runs here; per-row checks are done in
        ' GridView1_ValidateRow instead.
        If IsValid() Then presenter.Update()
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub

    Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title is a fixed text followed by today's date as eight digits in year,
        ' month, day order.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Custom Fields ({0})", Format(Date.Now(), "yyyyMMdd")), Nothing)
    End Sub

    Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when a printing system is available; otherwise the user gets an
        ' information message.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Delete is handled here and marked handled so the grid does not act on the key itself.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean
        Dim RefInt As New MaintenanceReferentialIntegrity
        ' Asks the referential integrity checker whether any other table still refers to this
        ' custom list field id.
        Return (RefInt.OKToDelete(MaintenanceTables.CustomListField, RecordID))
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        ' Any answer other than OK leaves the data untouched.
        Dim result As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim RecordID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        Dim RecordName As String = CStr(GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)))
        ' When references exist, nothing is deleted and the host shows the related records with
        ' this record's name.
        If CanDeleteRecord(RecordID) Then
            With GridView1.GridControl
                ' The record object is the current item of the focused view's data source binding;
                ' if there is none, no delete is attempted.
                Dim Record As Data.CustomListField = CType(.BindingContext(.FocusedView.DataSource).Current, Data.CustomListField)
                If Not IsNothing(Record) Then presenter.Delete(Record)
            End With
        Else
            'cant delete - show related records
            _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.CustomListField, RecordID, RecordName, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True 'dont execute builtin code
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' True while the presenter's unit of work holds changes that have not been saved.
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        ' GetRecord fills both values by reference from the focused row, with the name taken from
        ' the display text.
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.CustomListField, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public WriteOnly Property CustomListList As DevExpress.Xpo.XPCollection(Of Data.CustomList) Implements ICustomListField.CustomListList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.CustomList))
            ' Data source for the lookup editor used to choose the parent list.
            ddCustomList.DataSource = value
        End Set
    End Property

    Public ReadOnly Property MaintenanceGrid As GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property


    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim aView As ColumnView = sender
        Dim colFieldName As GridColumn = aView.Columns(FieldName)
        ' A row with an empty or missing field name is rejected, and the error is shown against
        ' the name column.
        If String.IsNullOrEmpty(aView.GetRowCellValue(e.RowHandle, colFieldName)) Then
            e.Valid = False
            aView.SetColumnError(colFieldName, "An List Field Name must be Entered")
        End If

        Dim RecordID As Guid = Guid.Empty
        Dim colCustomListGUID As GridColumn = aView.Columns("CustomListGUID")
        ' The selected parent list id; an empty Guid means no list has been chosen.
        RecordID = aView.GetRowCellValue(e.RowHandle, colCustomListGUID)            'detail table record being edited
        ' The row stays valid only when a non-empty list id is present; otherwise the list column
        ' is flagged.
        If Not IsNothing(RecordID) AndAlso Not Guid.Empty.Equals(RecordID) Then
        Else
            e.Valid = False
            aView.SetColumnError(colCustomListGUID, "A List must be Selected")
        End If
    End Sub

    Private Sub GridView1_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        'if the row is invalid, you can prevent the row's focus loss, as well as cell value revertion by assigning false to the Valid property.
        'By default, Valid is set to true and when you leave rows with invalid values, DXErrorProvider displays the error icon and invalidates modified cell values.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        ' Along with switching the auto filter row, each call also applies the row colouring and
        ' clears any active filter.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()

    End Sub

End Class
End Namespace
