' Shows expense categories in a DevExpress grid bound to an XPO collection, and handles the host's
' add, edit, cancel, delete, export, print and related-record requests. The constructor builds the
' presenter with this view. The view then reads the presenter's list and unit of work (uOW) to
' load, check and delete records. Both the Delete key and the navigator's Remove button lead into
' DeleteRecord. There, a record that passes the referential-integrity check is deleted in the unit
' of work, and a record that fails it is handed to the base maintenance host, which shows the
' records that block it.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class CategoryExpensesView
    Implements MPPresenter.ICategoryExpenses, IMaintenanceControlGrid
#Region " Embedded Control Variables "
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
#End Region
    ' MUST RENAME presenter if cloning else will be both interface and class
    Private presenter As MPPresenter.CategoryExpenseSPresenter

    ''' <summary>
    ''' Both constants are used as grid column names to read the focused row, so they must match the
    ''' GridView1 column names for delete and related-record lookups to find their cells.
    ''' </summary>
    Private Const IDField As String = "CategoryExpenseGUID"
    Private Const FieldName As String = "CategoryExpense"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' Add any initialization after the InitializeComponent() call.
        presenter = New MPPresenter.CategoryExpenseSPresenter(Me)
        ' The host is kept so that delete and related-record requests can open its related-records
        ' display.
        _baseMaintenance = BaseMaintenance
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.append.Hint = "Add"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.CancelEdit.Hint = "Cancel Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.edit.Hint = "Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.EndEdit.Hint = "End Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.First.Hint = "First"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.Last.Hint = "Last"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.next.Hint = "Next"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.NextPage.Hint = "Next Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.Prev.Hint = "Previous"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.PrevPage.Hint = "Previous Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.buttons.Remove.Hint = "Remove"
    End Sub

    ''' <summary>
    ''' The getter reads the presenter's list, not whatever was last assigned to the binding source.
    ''' </summary>
    Public Property CategoryExpensesList As DevExpress.Xpo.XPCollection(Of Data.CategoryExpenses) Implements MPPresenter.ICategoryExpenses.CategoryExpensesList
        Get
            Return presenter.CategoryExpensesList
        End Get
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of Data.CategoryExpenses))
            With CategoryExpensesBindingSource
                ' Binding is suspended while DataSource and DataMember change, so the grid rebinds
                ' once, on ResumeBinding, instead of reacting to each step; the empty DataMember
                ' binds to the collection itself.
                .SuspendBinding()
                .DataSource = Value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property


    Public Sub AddNew() Implements MPPresenter.ICategoryExpenses.AddNew, IMaintenanceControlGrid.AddNew
        CategoryExpensesBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' IsValid always returns True, so every call ends the edit and calls presenter.Update; EndEdit
    ''' comes first so a cell still being edited is pushed into its object before the update.
    ''' </summary>
    Public Sub ApplyChanges() Implements MPPresenter.ICategoryExpenses.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            CategoryExpensesBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements MPPresenter.ICategoryExpenses.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements MPPresenter.ICategoryExpenses.Cancel, IMaintenanceControlGrid.Cancel
        CategoryExpensesBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements MPPresenter.ICategoryExpenses.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The title ends with today's date in yyyyMMdd form, eight digits, so exports made on
        ' different days get different names.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Expense Categories ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements MPPresenter.ICategoryExpenses.PrintGrid, IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' The Delete key runs the same confirm-and-check flow as the Remove button; Handled keeps the
    ''' grid from doing its own delete.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements MPPresenter.ICategoryExpenses.CanDeleteRecord
        Return (New MaintenanceReferentialIntegrity).OKToDelete(ApplicationEnums.MaintenanceTables.CategoryExpenses, RecordID)
    End Function

    Public Sub DeleteRecord() Implements MPPresenter.ICategoryExpenses.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        If XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) = System.Windows.Forms.DialogResult.OK Then
            ' get values from within grid
            Dim RecordID As Guid = DirectCast(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
            Dim RecordName As String = ""
            ' The name may be Nothing; it is only used as the caption when related records are
            ' shown.
            If Not GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)) Is Nothing Then
                RecordName = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)).ToString
            End If

            If CanDeleteRecord(RecordID) Then
                ' The deletion is only registered in the presenter's unit of work; this method
                ' does not call presenter.Update itself, so the record is removed with the next
                ' ApplyChanges.
                Dim _CategoryExpense As Data.CategoryExpenses = presenter.uOW.FindObject(Of Data.CategoryExpenses)(DevExpress.Data.Filtering.CriteriaOperator.Parse("CategoryExpenseGUID = ?", RecordID))
                If Not _CategoryExpense Is Nothing Then presenter.uOW.Delete(_CategoryExpense)
            Else
                ' When other tables still refer to the record, nothing is deleted and the host
                ' lists the records that block it.
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.CategoryExpenses, RecordID, RecordName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Only Remove is taken over; other navigator buttons keep their default grid behaviour.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Stop processing the Remove operation.
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements MPPresenter.ICategoryExpenses.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first makes a cell still being edited count as a change before the unit
        ' of work's TrackingChanges flag is returned.
        CategoryExpensesBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements MPPresenter.ICategoryExpenses.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.CategoryExpenses, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        ' get values from within grid
        RecordID = DirectCast(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        ' Unlike DeleteRecord, the name comes from the cell's display text rather than its raw
        ' value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property
    ''' <summary>
    ''' Besides toggling the filter row, each call sets the row colours and clears the active
    ''' filter, so switching the row on or off also drops any filter already applied.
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
