' A maintenance grid control for report definitions, which creates its presenter with itself as
' the view. The ReportList setter binds whatever collection it receives to the grid. Deletion
' starts from the Delete key or the navigator's Remove button, asks the user to confirm and checks
' referential integrity. It then either passes the focused ReportDefinition to the presenter or
' shows the records that block it. ApplyChanges asks the presenter to update and then makes the
' open MainForm reload its custom reports.
Imports System.ComponentModel
Imports System.ServiceModel.Channels
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports vellaLix.MPPresenter.ApplicationEnums


Namespace vellaLix.UI
Public Class ReportsView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Implements MPPresenter.IReportDefinition
    Implements IMaintenanceControlGrid

    ''' <summary>
    ''' Host maintenance screen, used to list records related to, or blocking deletion of, a report.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.ReportsPresenter
    Private _editedList As XPCollection(Of ReportDefinition)
    ''' <summary>
    ''' Field names of the grid columns that hold the row's key and display name; they must match
    ''' the bound columns, or the focused-row reads below find no column.
    ''' </summary>
    Private Const IDField As String = "ReportGUID"
    Private Const FieldName As String = "ReportName"

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)
        InitializeComponent()

        ' Runs after InitializeComponent, because the grid view must already exist.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' The presenter gets this control as its IReportDefinition view, so it can read and assign
        ' ReportList.
        presenter = New MPPresenter.ReportsPresenter(Me)
        Me._baseMaintenance = BaseMaintenance
        'Hover tips text from navigator buttons
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove"

    End Sub

    Public Property ReportList() As DevExpress.Xpo.XPCollection(Of ReportDefinition) Implements MPPresenter.IReportDefinition.ReportList
        Get
            Return _editedList
        End Get
        Set(ByVal editedList As DevExpress.Xpo.XPCollection(Of ReportDefinition))
            _editedList = editedList

            With Me.MaintenanceGridControl
                ' Clearing DataMember makes the grid bind the collection itself rather than a
                ' named sub-list.
                .DataMember = ""
                .DataSource = _editedList
            End With

            ' Resizes the columns to fit the newly bound rows.
            Me.GridView1.BestFitColumns()


        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges

        ' IsValid always returns True here, so every call updates and reloads.
        If IsValid() Then
            presenter.Update()
            'Reload reports
            Dim myApp As MainForm = CType(My.Application.OpenForms("MainForm"), MainForm)
            myApp.LoadCustomReports()
        End If

    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        Return True

    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel


    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The heading ends with the current date as eight digits, year then month then day.
        Dim heading As String = String.Format("Data Maintenance - Reports ({0})", Format(DateTime.Now, "yyyyMMdd"))
        MainForm.ExportReportToExcel(GridView1, heading, Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Preview is shown only when printing is available; otherwise the user is told to check
        ' the printer.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else

            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.DeleteRecord()
            ' Marking the key handled stops the grid's own delete, so rows go only through the
            ' confirmation and integrity check.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        Return New MPPresenter.MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.ReportDefinitions, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        ' Anything but OK leaves the data untouched.
        If XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' Key and name are read from the focused row; the name is used only when deletion is
        ' blocked.
        Dim RecordID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim RecordDescription As String = CStr(GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)))

        If CanDeleteRecord(RecordID) Then
            'get selected record from grid
            Dim g As DevExpress.XtraGrid.GridControl = GridView1.GridControl
            Dim view As DevExpress.XtraGrid.Views.Base.BaseView = g.FocusedView

            ' The bound object is taken from the binding context of the focused view's data
            ' source, so the presenter deletes the actual ReportDefinition rather than a copy of
            ' its values.
            Dim ReportDefn As ReportDefinition = DirectCast(g.BindingContext(view.DataSource).Current, ReportDefinition)
            If Not IsNothing(ReportDefn) Then
                presenter.Delete(ReportDefn)
            End If
        Else
            ' When other records still reference the report, they are listed instead of deleting
            ' it.
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.ReportDefinitions, RecordID, RecordDescription, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            Me.DeleteRecord()
            ' Handled suppresses the navigator's default removal, which would skip the checks in
            ' DeleteRecord.
            e.Handled = True
        End If

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Reports pending edits from the presenter's unit of work.
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        ' Fills the key and name of the focused row through ByRef arguments.
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.ReportDefinitions, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        ' Uses the cell's display text, whereas DeleteRecord converts the raw value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        ' Whatever the argument, the rows are repainted and the active filter is cleared.
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

End Class
End Namespace
