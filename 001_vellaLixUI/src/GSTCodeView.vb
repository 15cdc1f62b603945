' A grid-based maintenance screen for GST code records, serving both a presenter-facing view and a
' host maintenance contract. The constructor creates the presenter with this view, and the
' presenter's XPO collection arrives through GSTCodeList, which binds it to the grid. ApplyChanges
' saves grid edits through the presenter, and HasChanges reads the presenter's unit of work. The
' Delete key and the navigator's Remove button share one path: confirm, run a
' referential-integrity check on the focused row's GUID, then either delete through the presenter
' or ask the host to show the blocking records.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Namespace vellaLix.UI
Public Class GSTCodeView

    Implements MPPresenter.IGSTCode
    Implements IMaintenanceControlGrid

    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.GSTCodePresenter
    Private _parent As BaseMaintenance
    Private _editedList As DevExpress.Xpo.XPCollection(Of Data.GSTCode)
    ''' <summary>
    ''' Field names used to read the focused row's key and name. They must match the bound GSTCode
    ''' columns, because the Columns lookups depend on them.
    ''' </summary>
    Const IDField As String = "GSTCodeGUID"
    Const FieldName As String = "GSTCode_"

    ''' <summary>
    ''' Each assignment rebinds the grid. DataMember is cleared so the grid binds to the collection
    ''' itself, and BestFitColumns runs after binding so the column widths fit the loaded rows.
    ''' </summary>
    Property GSTCodeList() As DevExpress.Xpo.XPCollection(Of Data.GSTCode) Implements MPPresenter.IGSTCode.GSTCodeList
        Get
            Return _editedList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.GSTCode))
            _editedList = value
            With MaintenanceGridControl
                .DataMember = ""
                .DataSource = _editedList
            End With
            GridView1.BestFitColumns()
        End Set
    End Property


    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    ''' <summary>
    ''' The presenter commits edits only when IsValid passes.
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges

        If IsValid() = False Then Exit Sub

        presenter.Update()

    End Sub


    Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        Return True


    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub

    ''' <summary>
    ''' The host reference is kept for the related-records and blocked-deletion displays. The
    ''' presenter receives this view so it can assign GSTCodeList back to it.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)

        ' Add any initialization after the InitializeComponent() call.
        presenter = New MPPresenter.GSTCodePresenter(Me)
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

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport

        ' The export title ends with the current date as eight digits in year, month, day order.
        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - GST Codes ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)

    End Sub


    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid

        ' Print preview opens only when the printing system reports it is available. Otherwise the
        ' user sees an information message.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    ''' <summary>
    ''' The Delete key goes through the confirm-and-check path. Setting Handled stops the grid's own
    ''' handling of the key.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown

        If e.KeyCode = Keys.Delete Then

            DeleteRecord()
            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' The referential-integrity service decides whether the GST code with this ID can be deleted.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean

        Return (New MPPresenter.MaintenanceReferentialIntegrity).OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.GSTCode, RecordID)

    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        Dim result As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

        If result <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The key and raw name are read only after the user confirms. The name is needed only if
        ' the host has to show blocking records.
        Dim recID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim recName As String = CStr(GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)))

        If CanDeleteRecord(recID) Then

            With Me.GridView1
                Dim GC As DevExpress.XtraGrid.GridControl = .GridControl
                ' The object to delete comes from the BindingContext's current item for the
                ' focused view's data source, not from the row's cell values. When there is no
                ' current item, nothing is deleted.
                Dim item As Data.GSTCode = CType(GC.BindingContext(GC.FocusedView.DataSource).Current(), Data.GSTCode)
                If IsNothing(item) = False Then
                    Me.presenter.Delete(item)
                End If
            End With

        Else

            ' When deletion is refused, no record is removed and the host lists what references
            ' this code.
            _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.GSTCode, recID, recName, False)

        End If


    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        ' The navigator's Remove button uses the same confirm-and-check path. Handled stops the
        ' navigator from removing the row directly and skipping the integrity check.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True
        End If

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges

        ' Pending changes are whatever the presenter's unit of work is tracking.
        Return presenter.uOW.TrackingChanges

    End Function


    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

        Dim recID As Guid = Guid.Empty
        Dim recName As String = String.Empty
        ' GetRecord overwrites both defaults through ByRef with the focused row's values.
        GetRecord(recID, recName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.GSTCode, recID, recName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)

        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        ' This reads the formatted display text, whereas DeleteRecord reads the raw cell value.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

    End Sub


    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get

    End Property


    ''' <summary>
    ''' Besides toggling the filter row, this resets the row colours and clears any active filter,
    ''' so every switch starts from the unfiltered list.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()

    End Sub

End Class
End Namespace
