' Shows snippet categories in an editable DevExpress grid and passes maintenance actions (add,
' apply, cancel, delete, export, print) to a presenter and a host maintenance object. The
' collection arrives through the ISnippetCategory property setter, which rebinds the binding
' source that feeds the grid. Edits go from the grid through the binding source. ApplyChanges ends
' the current edit before asking the presenter to Update, and HasChanges reads the presenter's
' session. The Delete key and the navigator Remove button both go through DeleteRecord, which
' confirms, checks referential integrity, and then either deletes the object or shows the records
' that block it.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports vellaLix.MPPresenter
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class SnippetCategoryView
    Implements ISnippetCategory
    Implements IMaintenanceControlGrid

#Region " Declarations "

    ''' <summary>
    ''' Host maintenance object, used only to show related records when a delete is refused or when
    ''' ShowRelatedRecords is called.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    Private presenter As SnippetCategoryPresenter

    ''' <summary>
    ''' Local reference to the collection set through the interface. DeleteRecord looks up
    ''' categories here, so it must be assigned before any delete.
    ''' </summary>
    Private Property SnippetCategoryList As XPCollection(Of SnippetCategory)

    ''' <summary>
    ''' Field names used to read the focused row's key and description. They must match the grid
    ''' column field names for the Columns lookups to find a column.
    ''' </summary>
    Private Const IDField As String = "SnippetCategoryGUID"
    Private Const FieldName As String = "SnippetCategoryDescription"

#End Region

    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        MyBase.New()
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' The presenter receives this view before _baseMaintenance is assigned, so nothing reached
        ' during presenter construction can use the host yet.
        presenter = New SnippetCategoryPresenter(Me)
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

#Region "ISnippetCategory"

    ''' <summary>
    ''' The setter suspends binding while it swaps the data source, then best-fits the columns to
    ''' the new rows. The getter returns the presenter's list, not the local field.
    ''' </summary>
    Private Property ISnippetCategory_SnippetCategoryList() As XPCollection(Of SnippetCategory) Implements ISnippetCategory.SnippetCategoryList
        Set(ByVal value As XPCollection(Of SnippetCategory))
            With SnippetCategoryBindingSource
                .SuspendBinding()
                SnippetCategoryList = value
                .DataSource = SnippetCategoryList
                .ResumeBinding()
                GridView1.BestFitColumns()
            End With
        End Set
        Get
            Return presenter.SnippetCategoryList
        End Get
    End Property

    ''' <summary>
    ''' Adds a row through the binding source. It reaches the presenter only when ApplyChanges calls
    ''' Update.
    ''' </summary>
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        SnippetCategoryBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            ' Commits the row currently being edited so the pending edit is included when the
            ' presenter updates.
            SnippetCategoryBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        SnippetCategoryBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The title carries the current date in yyyyMMdd form.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Snippets ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
        ' Sends the Delete key to the same confirm path. Setting Handled stops the grid's own
        ' delete handling.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        ' Asks the referential integrity check whether this category id may be removed from the
        ' SnippetCategory table.
        Dim isOK As Boolean = New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.SnippetCategory, RecordID)
        Return isOK
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim reply As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Returns before any grid value is read if the user does not choose OK.
        If reply <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim CategoryID As Guid = DirectCast(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim CategoryDescription As String = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName))
        If CanDeleteRecord(CategoryID) Then
            ' Looks up the category by key in the bound collection. If it is not found, nothing is
            ' deleted.
            Dim category As SnippetCategory = SnippetCategoryList.Lookup(CategoryID)
            If category IsNot Nothing Then
                category.Delete()
            End If
        Else
            ' When the delete is refused, shows the related snippet records for this key and
            ' description.
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Snippet, CategoryID, CategoryDescription, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' The navigator's Remove button takes the same confirm and integrity path as the Delete
        ' key.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ends the edit first so an in-progress row edit is counted before the session's change
        ' tracking is read.
        SnippetCategoryBindingSource.EndEdit()
        Dim uow As Session = presenter.uOW
        Return uow.TrackingChanges
    End Function

#End Region

#Region "Available Events"

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim CategoryID As Guid = Nothing
        Dim CategoryDescription As String = String.Empty
        ' GetRecord fills both locals by reference from the focused row.
        GetRecord(CategoryID, CategoryDescription)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.Snippet, CategoryID, CategoryDescription, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = DirectCast(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        ' Reads the display text, whereas DeleteRecord reads the raw cell value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the filter row, every call applies a PowderBlue row background, enables
        ' even and odd row appearance, and clears the active filter, whatever the argument.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

#End Region

End Class
End Namespace
