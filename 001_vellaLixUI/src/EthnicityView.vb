' Shows ethnicity records in an editable grid inside a larger maintenance host. It binds an XPO
' collection to the grid through a binding source, hands saves to a presenter, and sends deletions
' through a confirmation dialog and a referential-integrity check. The presenter created in the
' constructor supplies the list and the unit of work that HasChanges reads. The host passed in
' displays related records. The Delete key and the navigator's Remove button both call
' DeleteRecord, so deleting works the same either way.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class EthnicityView

    Implements IEthnicity
    Implements IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As EthnicityPresenter
    Private _parent As BaseMaintenance

    ''' <summary>
    ''' IDField and FieldName must match the grid's column field names. DeleteRecord and GetRecord
    ''' look up the focused row's key and display text through them.
    ''' </summary>
    Private Const IDField As String = "EthnicityGUID"
    Private Const FieldName As String = "Ethnicity_"

    Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' The presenter is given this view, and the EthnicityList getter reads its collection back
        ' from the presenter.
        presenter = New EthnicityPresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' button text
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append, NavigatorButtonBase).Hint = "Add"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit, NavigatorButtonBase).Hint = "Cancel Edit"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit, NavigatorButtonBase).Hint = "Edit"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit, NavigatorButtonBase).Hint = "End Edit"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.First, NavigatorButtonBase).Hint = "First"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last, NavigatorButtonBase).Hint = "Last"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next, NavigatorButtonBase).Hint = "Next"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage, NavigatorButtonBase).Hint = "Next Page"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev, NavigatorButtonBase).Hint = "Previous"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage, NavigatorButtonBase).Hint = "Previous Page"
        CType(Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove, NavigatorButtonBase).Hint = "Remove"

    End Sub

#Region "Interface Implementation"

    ''' <summary>
    ''' The getter returns the presenter's collection, not the binding source's current DataSource,
    ''' so the two can differ until the setter runs.
    ''' </summary>
    Property EthnicityList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Ethnicity) Implements IEthnicity.EthnicityList
        Get
            Return presenter.EthnicityList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Ethnicity))
            With EthnicityBindingSource
                ' Binding is suspended while the source is swapped and DataMember cleared, so the
                ' grid does not refresh against a half-changed binding.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IEthnicity.AddNew, IMaintenanceControlGrid.AddNew
        EthnicityBindingSource.AddNew()

    End Sub

    Public Sub ApplyChanges() Implements IEthnicity.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so every call commits the current row with EndEdit before Update.
        ' This means the row still being typed in is saved too.
        If IsValid() Then
            EthnicityBindingSource.EndEdit()

            presenter.Update()

        End If
    End Sub

    Public Function IsValid() As Boolean Implements IEthnicity.IsValid, IMaintenanceControlGrid.IsValid

        Return True

    End Function

    Public Sub Cancel() Implements IEthnicity.Cancel, IMaintenanceControlGrid.Cancel
        EthnicityBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IEthnicity.ExcelExport, IMaintenanceControlGrid.ExcelExport

        ' The export title carries today's date as eight digits: year, month and day.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Ethnicities ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)

    End Sub

    Public Sub PrintGrid() Implements IEthnicity.PrintGrid, IMaintenanceControlGrid.PrintGrid

        ' Print preview opens only when a printer is available. Otherwise the user gets a message
        ' instead of an error.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    Private Sub GridView1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        If e.KeyCode = Keys.Delete Then

            DeleteRecord()

            ' Marking the key as handled stops the grid from also acting on Delete after the
            ' confirmed, checked path has run.
            e.Handled = True

        End If

    End Sub

    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements IEthnicity.CanDeleteRecord

        ' A new checker is built for each call and asked whether any other Ethnicity-table records
        ' still refer to this key.
        Dim referentialIntegrity As New MaintenanceReferentialIntegrity

        Return referentialIntegrity.OKToDelete(MaintenanceTables.Ethnicity, RecordID)

    End Function

    Public Sub DeleteRecord() Implements IEthnicity.DeleteRecord, IMaintenanceControlGrid.DeleteRecord

        Dim ans As DialogResult

        ' Nothing is read or changed unless the user picks OK.
        ans = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)

        If ans = Windows.Forms.DialogResult.OK Then

            Dim RecordID As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
            Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

            If CanDeleteRecord(RecordID) Then

                ' Lookup finds the object in the bound collection by its key. If no object is
                ' found, the deletion is silently skipped.
                Dim aEthnicity As Ethnicity = EthnicityList.Lookup(RecordID)

                If Not aEthnicity Is Nothing Then

                    aEthnicity.Delete()

                End If

            Else

                ' When the check fails, the host lists the records that block deletion, shown
                ' under the focused row's display text.
                _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.Ethnicity, RecordID, RecordName, False)

            End If

        End If

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        If e.Button.ButtonType = NavigatorButtonType.Remove Then

            DeleteRecord()

            ' Handling the Remove click stops the navigator's own removal, which would skip the
            ' confirmation and the integrity check.
            e.Handled = True

        End If

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges

        ' EndEdit pushes any pending cell edit into its object first, so an unfinished edit is
        ' counted as a change.
        EthnicityBindingSource.EndEdit()

        Return presenter.uOW.TrackingChanges

    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty

        ' GetRecord overwrites the empty starting values through its ByRef parameters.
        GetRecord(RecordID, RecordName)

        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.Ethnicity, RecordID, RecordName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)

        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid

        Get
            Return Me.GridView1
        End Get

    End Property

    Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        ' Each call also reapplies the powder-blue row colour and the even/odd row appearance. It
        ' then clears the active filter, so hiding the filter row leaves no rows filtered out of
        ' sight.
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True

        GridView1.ActiveFilter.Clear()

    End Sub

End Class
End Namespace
