' Provides a grid-based maintenance screen for phone-type records and acts as the view for a
' phone-types presenter. Rows are bound through a binding source that is rebound whenever a
' collection is assigned. Edits are committed by ending the binding-source edit and then calling
' the presenter's Update. Deletion is reached through the Delete key, the navigator's Remove
' button or a direct call. Each path asks for confirmation and checks referential integrity, then
' either deletes the object or shows the records that refer to it.
Imports vellaLix.Data
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class PhoneTypesView
    Implements IPhoneTypes, IMaintenanceControlGrid

    ''' <summary>
    ''' Host maintenance screen, used only to display related or blocking records.
    ''' </summary>
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As MPPresenter.PhoneTypesPresenter
    ''' <summary>
    ''' Field names used to read the focused row's ID and display name; they must match the grid's
    ''' column field names for DeleteRecord and GetRecord to work.
    ''' </summary>
    Const IDField As String = "PhoneTypeGUID"
    Const FieldName As String = "PhoneType_"


    Public Sub New(BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the designer.
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' The presenter is built before _baseMaintenance is assigned, so the host is still Nothing
        ' while the presenter constructor runs.
        presenter = New MPPresenter.PhoneTypesPresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' Gives each embedded navigator button a plain tooltip.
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

    Public Property PhoneTypesList As XPCollection(Of PhoneType) Implements IPhoneTypes.PhoneTypesList
        Get
            ' Reads from the presenter, not from the binding source, so the getter does not
            ' reflect what was last assigned through the setter.
            Return presenter.PhoneTypeList
        End Get
        Set(ByVal value As XPCollection(Of PhoneType))

            With Me.PhoneTypeBindingSource
                ' Suspending binding while the source is swapped keeps the grid from refreshing
                ' against a half-set state; an empty DataMember binds the collection itself.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With

        End Set
    End Property

    Public Sub AddNew() Implements IPhoneTypes.AddNew, IMaintenanceControlGrid.AddNew
        PhoneTypeBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IPhoneTypes.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so EndEdit and Update always run; EndEdit comes first so the
        ' focused row's pending edit reaches the collection before the presenter persists it.
        If IsValid() = True Then
            PhoneTypeBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IPhoneTypes.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IPhoneTypes.Cancel, IMaintenanceControlGrid.Cancel
        PhoneTypeBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(fileLocation As String) Implements IPhoneTypes.ExcelExport, IMaintenanceControlGrid.ExcelExport
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Phone Types ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Sub PrintGrid() Implements IPhoneTypes.PrintGrid, IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' Routes the Delete key through the same confirmation and integrity check; Handled stops
        ' the grid's own key handling.
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean Implements IPhoneTypes.CanDeleteRecord
        Dim miRI = New MaintenanceReferentialIntegrity
        ' Asks the referential-integrity helper whether any record in another table still refers
        ' to this phone type.
        Return miRI.OKToDelete(ApplicationEnums.MaintenanceTables.PhoneType, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IPhoneTypes.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        Dim objResult As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If objResult <> System.Windows.Forms.DialogResult.OK Then  ' if not OK then exit sub.  
            Exit Sub
        End If

        ' Reads the focused row's key and display text, using the same column lookups as
        ' GetRecord.
        Dim recordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim recordName = CStr(GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName)))

        ' A referenced record is never deleted; instead, its name and ID are passed to the host so
        ' the user can see what blocks deletion.
        If CanDeleteRecord(recordID) Then
            ' If the key is not found in the bound collection, nothing is deleted and no message
            ' is shown.
            Dim phoneType As PhoneType = Me.PhoneTypesList.Lookup(recordID)
            If phoneType IsNot Nothing Then
                phoneType.Delete()
            End If
        Else
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.PhoneType, recordID, recordName, False)
        End If

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Intercepts Remove so the navigator cannot delete a row directly and skip the
        ' confirmation and integrity check.
        If e.Button.ButtonType = NavigatorButtonType.Remove Then ' delete
            DeleteRecord()
            e.Handled = True
        End If

    End Sub

    Public Function HasChanges() As Boolean Implements IBaseEditor.HasChanges, IMaintenanceControlGrid.HasChanges
        ' Ending the edit first means a change still open in the grid's current row is counted by
        ' the unit of work.
        PhoneTypeBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements MPPresenter.IPhoneTypes.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords

        ' Placeholders, overwritten by GetRecord from the focused row.
        Dim recordID As Guid = Guid.Empty
        Dim recordName As String = String.Empty
        GetRecord(recordID, recordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.PhoneType, recordID, recordName, False)

    End Sub

    ''' <summary>
    ''' Returns the focused row's key and display name through ByRef parameters.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        RecordName = CStr(GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName)))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements MPPresenter.IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, every call applies the powder-blue row colour, enables
    ''' even/odd row appearance and clears any active filter, whatever the argument.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.ActiveFilter.Clear()
    End Sub
End Class
End Namespace
