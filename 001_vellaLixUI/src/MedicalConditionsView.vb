' Provides a DevExpress grid control for maintaining medical condition records, as the view half
' of a presenter pair. The constructor creates a MedicalConditionsPresenter that receives this
' control, and the list property reads the presenter's collection but rebinds the binding source
' to any collection assigned to it. Grid edits collect in the binding source, and ApplyChanges
' commits the open row before asking the presenter to update. The Delete key and the navigator
' Remove button both lead to DeleteRecord, which asks for confirmation and checks referential
' integrity. It then either deletes the object or has the host show the records that block the
' deletion.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo

Namespace vellaLix.UI

''' <summary>
''' User control to edit Medical Conditions
''' </summary>
''' <remarks></remarks>
Public Class MedicalConditionsView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IMedicalConditions, IMaintenanceControlGrid

    ''' <summary>
    ''' Host passed to the constructor, used to show related records and records that block a
    ''' deletion.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
#Region "Member Variables"
    Private presenter As MedicalConditionsPresenter

#End Region

#Region "Constructors"
    ''' <summary>
    ''' These two names must match field names of grid columns, because the key and display text of
    ''' the focused row are read through them.
    ''' </summary>
    Const IDField As String = "MedicalConditionGUID"
    Const FieldName As String = "MedicalConditionDescription"

    Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter receives this control as its view, and the MedicalConditionsList getter
        ' reads from this presenter.
        presenter = New MedicalConditionsPresenter(Me)
        _baseMaintenance = BaseMaintenance
        ' Sets tooltip text for each button on the grid's embedded navigator.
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
#End Region

    Public Property MedicalConditionsList() As DevExpress.Xpo.XPCollection(Of MedicalConditions) Implements IMedicalConditions.MedicalConditionsList
        Get
            Return presenter.MedicalConditionsList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of MedicalConditions))
            ' Binding is suspended while the source changes, so the grid doesn't react to a
            ' half-set source; an empty DataMember binds to the collection itself.
            With MedicalConditionsBindingSource
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        MedicalConditionsBindingSource.AddNew()
    End Sub
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            ' Commits the row being edited into the collection before the presenter updates, so
            ' that an unfinished edit is included.
            Me.MedicalConditionsBindingSource.EndEdit()

            presenter.Update()
        End If

    End Sub
    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function
    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        MedicalConditionsBindingSource.CancelEdit()

    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title is a fixed caption plus the current date as an eight-digit year, month
        ' and day stamp.
        MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - Medication Conditions - {Format(DateTime.Now, "yyyyMMdd")}", Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable = True Then
            MaintenanceGridControl.ShowPrintPreview()
        Else

            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        ' Sends the Delete key down the same confirmation and integrity path as the navigator, and
        ' setting Handled keeps the grid from acting on the key itself.
        If (e.KeyCode = Keys.Delete) Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        Return New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.MedicalConditions, RecordID)
    End Function
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim res As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Any answer other than OK, including closing the dialog, leaves the data unchanged.
        If res <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim TheID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim TheName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
        ' If other tables still reference this key, nothing is deleted and the host lists the
        ' records that reference it.
        If CanDeleteRecord(TheID) Then
            ' Finds the object in the bound collection by its key, and does nothing if no object
            ' matches.
            Dim myObject As vellaLix.Data.MedicalConditions = MedicalConditionsList.Lookup(TheID)
            If Not myObject Is Nothing Then
                myObject.Delete()
            End If
        Else
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.MedicalConditions, TheID, TheName, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        ' Intercepts Remove so that deletion always passes through confirmation and integrity
        ' checks, and Handled stops the navigator's built-in removal.
        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ends any open row edit first, so that a change still being typed counts before the unit
        ' of work's tracking flag is read.
        MedicalConditionsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function
    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim TheID As Guid = Guid.Empty
        Dim TheName As String = String.Empty
        ' GetRecord replaces the empty defaults with the key and display text of the focused row.
        GetRecord(TheID, TheName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.MedicalConditions, TheID, TheName, False)
    End Sub
    ''' <summary>
    ''' Returns the key and display text of the focused row through ByRef parameters.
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

        ' Besides toggling the filter row, this restyles the rows and clears the active filter, so
        ' earlier filter criteria are removed each time it runs.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()

    End Sub
End Class

End Namespace
