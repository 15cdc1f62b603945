' Grid maintenance screen for meeting-type records, held as Client objects from the data layer. A
' MeetingTypePresenter, built with this view, supplies the list and saves changes. The host
' maintenance form reaches the grid through IMaintenanceControlGrid for add, apply, cancel,
' delete, export and print. Edits stay in the binding source until EndEdit commits them, so
' ApplyChanges and HasChanges both call EndEdit before asking the presenter. Deletion is
' confirmed, then checked for referential integrity; blocked deletes open the related-records
' display instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class MeetingTypeView
    Implements IMeetingType
    Implements IMaintenanceControlGrid

#Region " Local Declarations "
    ''' <summary>
    ''' Host maintenance form, used to show records that block a delete or are linked to the focused
    ''' row.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    Private presenter As MeetingTypePresenter
    ''' <summary>
    ''' Column names used to read the focused row's key and display text for delete and
    ''' related-record lookups; FieldName is also the column that ValidateRow requires to be
    ''' non-empty.
    ''' </summary>
    Const IDField As String = "ClientGUID"
    Const FieldName As String = "FirstName"
#End Region

#Region " Constructor "

    ''' <summary>
    ''' The grid must exist before the find panel and hints are configured, so InitializeComponent
    ''' runs first.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        ' This call is required by the designer.
        Me.InitializeComponent()

        Call vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)

        ' The presenter is given this view through the IMeetingType interface, and it exposes the
        ' list and unit of work the other members use.
        presenter = New MeetingTypePresenter(Me)
        _baseMaintenance = BaseMaintenance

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

#Region "Public Interface  "

    Public Property MeetingTypeList As DevExpress.Xpo.XPCollection(Of Client) Implements IMeetingType.MeetingTypeList
        Get
            Return presenter.MeetingTypeList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Client))
            ' Binding is suspended while the source and member change, so the grid is not
            ' refreshed against a half-set source; an empty DataMember binds the collection
            ' itself.
            With Me.MeetingTypeBindingSource
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        Me.MeetingTypeBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' EndEdit runs before presenter.Update so the row being edited is committed to its Client
    ''' object and included in the save.
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If Me.IsValid = True Then
            Me.MeetingTypeBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        Me.MeetingTypeBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' Fills defaults on a new row: stamps the current user as creator and last updater, and
    ''' today's date (time part zero) as created and last updated.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView1.InitNewRow

        With GridView1
            .SetFocusedRowCellValue(colClientEntryTypeID, 2) 'ClientEntryTypeID
            Dim userGuid As Object = My.MyApplication.CurrentUser.UserID
            .SetFocusedRowCellValue(colClientLastUpdatedBy, userGuid) 'ClientLastUpdatedBy
            .SetFocusedRowCellValue(colAppointmentQtyOnLoad, 0)
            Dim d = System.DateTime.Today
            .SetFocusedRowCellValue(colClientCreated, d)
            .SetFocusedRowCellValue(colClientLastUpdated, d)
            .SetFocusedRowCellValue(colClientCreatedBy, userGuid)
            .SetFocusedRowCellValue(colDeceased, 0)
            .SetFocusedRowCellValue(colPrivacyFormSigned, 1)
            .SetFocusedRowCellValue(colLastName, "")
        End With
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title ends with the current date as an eight-digit year-month-day stamp.
        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Meeting Types ({0})", Format(DateTime.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Falls back to a message box when no printer is available, instead of opening a preview
        ' that cannot print.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

#End Region

#Region " Record Deletion "

    ''' <summary>
    ''' The Delete key goes through the same confirmation and integrity check as the navigator's
    ''' Remove button, and Handled stops the grid's own key handling.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Asks MaintenanceReferentialIntegrity whether the record, looked up under the MeetingType
    ''' table, may be removed without breaking references.
    ''' </summary>
    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements IMeetingType.CanDeleteRecord
        Dim ri As New MaintenanceReferentialIntegrity
        Return ri.OKToDelete(ApplicationEnums.MaintenanceTables.MeetingType, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        ' Nothing is read or changed unless the user confirms with OK.
        If XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) = DialogResult.OK Then

            Dim RecordID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
            Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

            If Me.CanDeleteRecord(RecordID) Then
                ' The object is looked up by key in the collection; if it is not found, nothing is
                ' deleted and no message is shown.
                Dim MyItem As Client = MeetingTypeList.Lookup(RecordID) 'get the Client (may have been previously collected)
                If Not IsNothing(MyItem) Then MyItem.Delete()
            Else
                ' When references block the delete, the host form lists them under the record's
                ' key and display name.
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.MeetingType, RecordID, RecordName, False)
            End If
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' The navigator's Remove button is sent to DeleteRecord, and Handled prevents the grid
        ' from removing the row directly, bypassing the integrity check.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Me.DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Commits any open row edit first so the unit of work sees it when it reports tracked
        ' changes.
        MeetingTypeBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.MeetingType, RecordID, RecordName, False)
    End Sub

    ''' <summary>
    ''' Reads the focused row's key and display text into the caller's variables through ByRef.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub


#End Region

#Region " Interface Implementation "
    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides showing or hiding the auto-filter row, this resets the row colours with zebra
    ''' striping and clears any active filter.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue 'normal color for all rows
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True ' add zebra stripes
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub
#End Region

#Region " Invalid Row Exception "
    ''' <summary>
    ''' Suppresses the grid's default invalid-row prompt, so the column error set in ValidateRow is
    ''' the feedback the user sees.
    ''' </summary>
    Private Sub GridView1_InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
#End Region

#Region " Validate Row "
    Private Sub GridView1_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim column = view.Columns(FieldName)
        Dim value As String = ""
        Dim CellValue = view.GetRowCellValue(e.RowHandle, column)
        ' A DBNull cell keeps value as the empty string, so a null description fails validation
        ' the same way an empty one does.
        If CellValue.GetType().Name <> "DBNull" Then
            value = CStr(view.GetRowCellValue(e.RowHandle, column))
        End If

        If String.IsNullOrEmpty(value) Then
            e.Valid = False
            view.SetColumnError(column, "[Meeting Description 1] should not be empty")
        End If

    End Sub
#End Region

End Class
End Namespace
