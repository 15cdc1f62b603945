' Maintains the list of cancellation reasons in an editable grid, as the view half of a presenter
' pair. It creates a CancellationReasonPresenter with itself as the view, and the CancelReasonList
' setter rebinds CancellationReasonBindingSource to whatever collection it is given. Edits flow
' through that binding source, so ApplyChanges and HasChanges both end the pending edit before
' consulting the presenter. Deletes from the Delete key and from the navigator's Remove button
' both go through DeleteRecord, which confirms, checks referential integrity, then either deletes
' the object or asks the host maintenance form to list the records that block deletion.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Namespace vellaLix.UI
Public Class CancellationReasonView

    Implements ICancellationReason
    Implements IMaintenanceControlGrid
    ''' <summary>
    ''' Host maintenance object, used to show related records.
    ''' </summary>
    Dim _baseMaintenance As IBaseMaintenance
    Private presenter As CancellationReasonPresenter

    ''' <summary>
    ''' Field names used to read the focused row's key and display text; they must match the grid's
    ''' column field names for the Columns lookups to find them.
    ''' </summary>
    Const IDField As String = "CancellationReasonGUID"
    Const FieldName As String = "CancellationReason_"
    Sub New(BaseMaintenance As IBaseMaintenance)
        'This call is required by the Windows Forms designer.
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        presenter = New CancellationReasonPresenter(Me)
        ' Add any initialization after the InitializeComponent() call.
        _baseMaintenance = BaseMaintenance

        With Me.MaintenanceGridControl.EmbeddedNavigator
            .Buttons.Append.Hint = "Add"
            .Buttons.CancelEdit.Hint = "Cancel Edit"
            .Buttons.Edit.Hint = "Edit"
            .Buttons.EndEdit.Hint = "End Edit"
            .Buttons.First.Hint = "First"
            .Buttons.Last.Hint = "Last"
            .Buttons.Next.Hint = "Next"
            .Buttons.NextPage.Hint = "Next Page"
            .Buttons.Prev.Hint = "Previous"
            .Buttons.PrevPage.Hint = "Previous Page"
            .Buttons.Remove.Hint = "Remove"

        End With

    End Sub

    ''' <summary>
    ''' The getter returns the presenter's collection, not the binding source's data source; the
    ''' setter only rebinds the grid.
    ''' </summary>
    Property CancelReasonList As DevExpress.Xpo.XPCollection(Of CancellationReason) Implements ICancellationReason.CancelReasonList
        Get
            Return presenter.CancelReasonList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of CancellationReason))
            With CancellationReasonBindingSource
                ' Binding is suspended while the source is swapped so the grid does not react to
                ' the intermediate state; an empty DataMember binds the collection itself.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With

        End Set
    End Property

    Sub AddNew() Implements ICancellationReason.AddNew, IMaintenanceControlGrid.AddNew
        CancellationReasonBindingSource.AddNew()
    End Sub

    Sub ApplyChanges() Implements ICancellationReason.ApplyChanges, IMaintenanceControlGrid.ApplyChanges

        ' IsValid always returns True, so changes are always committed here. EndEdit pushes the
        ' row still being edited into the collection before the presenter updates, otherwise that
        ' row's edits would be left out.
        If Me.IsValid Then
            Me.CancellationReasonBindingSource.EndEdit()
            presenter.Update()

        End If
    End Sub


    Function IsValid() As Boolean Implements ICancellationReason.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function
    Sub Cancel() Implements ICancellationReason.Cancel, IMaintenanceControlGrid.Cancel
        Me.CancellationReasonBindingSource.CancelEdit()
    End Sub

    Sub ExcelExport(ByVal fileLocation As String) Implements ICancellationReason.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The title carries the current date as eight digits, year then month then day; the export
        ' itself is done by MainForm from this grid view.
        vellaLix.UI.MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Cancellation Reasons ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements ICancellationReason.PrintGrid, IMaintenanceControlGrid.PrintGrid
        Try
            ' If the grid reports printing unavailable the user gets a notice instead of a
            ' preview, and any exception is reported in an error box.
            If MaintenanceGridControl.IsPrintingAvailable Then
                MaintenanceGridControl.ShowPrintPreview()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            XtraMessageBox.Show("Error printing list: " & vbNewLine & ex.Message, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each new row gets a fresh GUID key and an Inactive value of False before the user types
    ''' anything.
    ''' </summary>
    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' set a value to guid to avoids null value being entered in the database
        GridView1.SetFocusedRowCellValue(IDField, System.Guid.NewGuid) 'initialise to avoid null value

        GridView1.SetFocusedRowCellValue("CancellationReasonInactive", False) ' this should be handled by the datasource but doesn't
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled stops the grid's own delete handling, so removal only
            ' happens through the confirmation and integrity check.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean
        ' True only when the integrity check allows this key to be removed from the
        ' CancellationReason table.
        Return New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.CancellationReason, RecordID)
    End Function

    Public Sub DeleteRecord() Implements ICancellationReason.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        Const promptMsg = "Delete Record?"
        Dim retVal As DialogResult

        retVal = XtraMessageBox.Show(promptMsg, "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Cancel or closing the dialog aborts without touching the record.
        If retVal <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim RecordID As Guid = Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField))
        Dim RecordName As String = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))
        If CanDeleteRecord(RecordID) Then
            ' The object is found by key in the presenter's collection; if no match is found
            ' nothing is deleted.
            Dim rec = Me.CancelReasonList.Lookup(RecordID)
            If Not rec Is Nothing Then
                rec.Delete()
            End If
        Else
            ' Deletion is blocked, so the host lists the related records, using the row's display
            ' text as the record name.
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.CancellationReason, RecordID, RecordName, False)
        End If
    End Sub
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' The navigator's built-in removal is replaced so it follows the same confirm-and-check
        ' sequence as the Delete key.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            ' use delete sequence in code window
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements ICancellationReason.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first lets a row still being edited count as a tracked change.
        Me.CancellationReasonBindingSource.EndEdit()
        Return Me.presenter.uOW.TrackingChanges
    End Function

    Sub ShowRelatedRecords() Implements ICancellationReason.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        ' Both values start empty and are overwritten through the ByRef parameters of GetRecord.
        Dim recID As Guid = Guid.Empty, recName As String = String.Empty
        GetRecord(recID, recName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.CancellationReason, recID, recName, False)
    End Sub
    ''' <summary>
    ''' Reads the focused row's key and display text into the caller's variables.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)

        RecordID = Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField))
        RecordName = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))

    End Sub
    ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Besides toggling the auto filter row, each call reapplies the row colour and even/odd
        ' appearance and clears any active filter, so a filter typed earlier does not stay in
        ' force.
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.ActiveFilter.Clear()
    End Sub
End Class
End Namespace
