' Maintains health fund records in a DevExpress grid bound to an XPO collection that arrives
' through the HealthFundList setter. Saving and change checks go to a HealthFundPresenter created
' in the constructor with this view passed in. The Delete key and the navigator's Remove button
' both lead to DeleteRecord. DeleteRecord refuses system rows, asks for confirmation, then either
' deletes the matching object in the presenter's unit of work or asks the host to list the records
' that block deletion. Editors on existing system rows are cancelled before they open.
Imports vellaLix.MPPresenter
Imports DevExpress.Data.Filtering

Namespace vellaLix.UI
Public Class HealthFundView
    Implements IHealthFund
    Implements IMaintenanceControlGrid

    ''' <summary>
    ''' Host supplied to the constructor; it shows related records for the selected row.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    ''' <summary>
    ''' Replaced with a new instance on every CanDeleteRecord call.
    ''' </summary>
    Private _mri As MaintenanceReferentialIntegrity
    Private presenter As HealthFundPresenter

    ''' <summary>
    ''' Both names are looked up in GridView1.Columns to read the focused row's key and display text
    ''' in DeleteRecord and GetRecord.
    ''' </summary>
    Const IDField As String = "HealthFundGUID"
    Const FieldName As String = "HealthFund_"

    ''' <summary>
    ''' InitializeComponent must come first, because the following lines use GridView1 and the
    ''' embedded navigator that the designer creates.
    ''' </summary>
    Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        presenter = New HealthFundPresenter(Me)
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

    ''' <summary>
    ''' The getter returns the presenter's collection, not the binding source's current DataSource.
    ''' The setter suspends binding while it swaps the source, and it clears DataMember so the grid
    ''' binds to the collection itself.
    ''' </summary>
    Public Property HealthFundList As DevExpress.Xpo.XPCollection(Of Data.HealthFund) Implements IHealthFund.HealthFundList
        Get
            Return presenter.HealthFundList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.HealthFund))
            With HealthFundBindingSource
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property


    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        Me.HealthFundBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' EndEdit pushes the cell being edited into the bound object before presenter.Update runs, so
    ''' the last edit is included. IsValid always returns True, so this path always runs.
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            Me.HealthFundBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        Me.HealthFundBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' The export title ends with today's date in yyyyMMdd form.
    ''' </summary>
    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Health Fund ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub


    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            ' Opens the Preview window.
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", _
                                                       "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Handled is set so the grid skips its own Delete handling once DeleteRecord has run.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Defers to the referential integrity check for HealthFund rows with this GUID.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean

        _mri = New MaintenanceReferentialIntegrity
        Return _mri.OKToDelete(ApplicationEnums.MaintenanceTables.HealthFund, RecordID)

    End Function
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        'First check it's not a system record.
        If Me.GridView1.GetFocusedRowCellValue(colSystem) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Sorry, you cannot delete a System Status value.", "System Status", _
                                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim result As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result = System.Windows.Forms.DialogResult.OK Then

            ' The key and name are read only after OK, from whichever row has focus at that
            ' moment.
            Dim RecordID As Guid = Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField))
            Dim RecordName As String = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))

            If Me.CanDeleteRecord(RecordID) Then
                ' The object is found in the presenter's unit of work by GUID, so the deletion is
                ' tracked there alongside other edits rather than in a separate session.
                Dim findHealthFund As Data.HealthFund = presenter.UOW.FindObject(Of Data.HealthFund)(CriteriaOperator.Parse("HealthFundGUID = ?", RecordID))
                If findHealthFund IsNot Nothing Then
                    findHealthFund.Delete()
                End If
            Else
                'Show related records
                Me._baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.HealthFund, RecordID, RecordName, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Remove is intercepted so the navigator follows the same system-row, confirmation and
    ''' integrity rules as the Delete key.
    ''' </summary>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        'Capture Delete Button
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ends any open edit first, so a change still in an editor counts as tracked by the unit
        ' of work.
        HealthFundBindingSource.EndEdit()
        Return presenter.UOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

        ' Defaults in case the focused row yields nothing. GetRecord overwrites both through
        ' ByRef.
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        Me._baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.HealthFund, RecordID, RecordName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField))
        RecordName = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    ''' <summary>
    ''' Only ShowAutoFilterRow depends on the flag. The PowderBlue row colour, even/odd appearance
    ''' and clearing of the active filter happen either way.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        'Set the AutoFilterRowHighlight Color
        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        'Prevent editing of System rows
        Dim isSystem As Boolean = Me.GridView1.GetFocusedRowCellValue(colSystem)
        ' The new-item row is exempt, so a fresh row can be edited even when its system cell reads
        ' True. Every other row with the system flag set has its editor cancelled.
        If Not Me.GridView1.IsNewItemRow(Me.GridView1.FocusedRowHandle) Then
            If isSystem Then
                e.Cancel = True
            End If
        End If
    End Sub
End Class
End Namespace
