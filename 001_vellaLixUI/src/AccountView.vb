Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
''' <summary>
''' UserControl for Account Maintenance
''' </summary>
''' <remarks></remarks>
Public Class AccountView
    Implements MPPresenter.IAccount
    Implements IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As MPPresenter.AccountPresenter
    ''' <summary>
    ''' These must match the FieldName values in the designer. Columns(name) returns Nothing for an
    ''' unknown name, and the reads below would then fail.
    ''' </summary>
    Private Const IDField As String = "AccountGUID"
    Private Const FieldName As String = "AccountDescription"

    ''' <summary>
    ''' Initializes new instance of control
    ''' </summary>
    ''' <param name="BaseMaintenance">Parent form responsible for maintenance screen</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' Instantiate the presenter
        presenter = New AccountPresenter(Me)
        _baseMaintenance = BaseMaintenance

        ' Set the tooltip text for the standard buttons on the grid
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Append, NavigatorButton).Hint = "Add"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit, NavigatorButton).Hint = "Cancel Edit"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit, NavigatorButton).Hint = "Edit"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit, NavigatorButton).Hint = "End Edit"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.First, NavigatorButton).Hint = "First"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Last, NavigatorButton).Hint = "Last"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Next, NavigatorButton).Hint = "Next"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage, NavigatorButton).Hint = "Next Page"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev, NavigatorButton).Hint = "Previous"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage, NavigatorButton).Hint = "Previous Page"
        CType(MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove, NavigatorButton).Hint = "Remove"

    End Sub

    ''' <summary>
    ''' Returns list of accounts from the database
    ''' </summary>
    Public Property AccountList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Account) Implements IAccount.AccountList
        Get
            ' Returns the presenter's list, not the value last assigned here.
            Return CType(presenter.AccountList, XPCollection(Of Data.Account))
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Account))
            ' Columns are best-fitted after binding so their widths match the loaded data.
            MaintenanceGridControl.DataSource = value
            GridView1.BestFitColumns()
        End Set
    End Property

    ''' <summary>
    ''' Adds a new account
    ''' </summary>
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        AccountBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' Applies changes to database
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            ' EndEdit pushes a cell still being edited into the bound object before the presenter
            ' saves. Otherwise the last change would be lost.
            AccountBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        ' Check if data valid
        Return True
    End Function

    ''' <summary>
    ''' Rolls back changes made to the screen
    ''' </summary>
    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        AccountBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The sheet title carries the current date as yyyyMMdd, so each day's export gets a
        ' distinct title.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Accounts ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Preview is shown only when the grid reports printing is available. Otherwise the user
        ' gets a message instead of an exception.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        ' If the delete key is pressed then delete the record
        If e.KeyCode = Keys.Delete Then
            ' Handled is set below so the grid does not also remove the row itself, which would
            ' skip the confirmation and integrity check.
            DeleteRecord()

            ' Flag as being handled - to prevent default behaviour
            e.Handled = True
        End If

    End Sub

    Public Function CanDeleteRecord(RecordID As Guid) As Boolean Implements IAccount.CanDeleteRecord
        Dim ri As New MaintenanceReferentialIntegrity
        ' Asks whether any other record still refers to this account before allowing deletion.
        Return ri.OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.Accounts, RecordID)
    End Function

    ''' <summary>
    ''' Removes the selected account
    ''' </summary>
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

        ' Confirm delete
        Dim result = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result = Windows.Forms.DialogResult.OK Then

            ' The focused row's key is read only after confirmation. With no focused row the value
            ' is Nothing, and VB converts that to Guid.Empty.
            Dim recordID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
            Dim recordName As String = String.Empty
            ' The description may be Nothing on a new or blank row. Calling ToString on it would
            ' throw, so the name stays empty.
            If Not GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)) Is Nothing Then
                recordName = GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)).ToString()
            End If


            ' Perform referential integrity checks on Account...
            If CanDeleteRecord(recordID) Then
                ' Delete from DB...
                Dim account As Data.Account = presenter.uOW.FindObject(Of Data.Account)(CriteriaOperator.Parse("AccountGUID = ?", recordID))

                ' Found record in DB so delete it...
                If Not account Is Nothing Then
                    ' This only marks the object deleted in the presenter's unit of work. Nothing
                    ' reaches the database until that unit of work is committed.
                    presenter.uOW.Delete(account)
                End If

            Else
                ' Cannot delete as ref integrity rules have been violated
                _baseMaintenance.ShowDeletionRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Accounts, recordID, recordName, False)

            End If

        End If
    End Sub


    ''' <summary>
    ''' Deletes row from database if delete button is clicked
    ''' </summary>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Intercept delete call to database and handle it here
        If (e.Button.ButtonType = NavigatorButtonType.Remove) Then
            ' The navigator's Remove button goes through the same confirmed and checked delete.
            ' Handled stops the navigator's own removal.
            DeleteRecord()
            e.Handled = True
        End If
    End Sub


    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' With no data source bound there can be nothing to save.
        If IsNothing(AccountBindingSource.DataSource) Then
            Return False
        End If
        ' An open edit is ended first so it counts as a change.
        AccountBindingSource.EndEdit()
        Return CType(AccountBindingSource.DataSource, DataSet).HasChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim recordID As Guid = Guid.Empty
        Dim recordName As String = String.Empty
        GetRecord(recordID, recordName)
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.Accounts, recordID, recordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        ' The name is the description's display text, as shown in the grid.
        RecordName = CType(GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName)), String)
    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    ''' <summary>
    ''' Each call also reapplies row colours and clears any active filter, so toggling the filter
    ''' row resets filtering.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        ' Add grid formatting
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True

        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        ' Clear any existing filter criteria
        GridView1.ActiveFilter.Clear()
    End Sub

End Class
End Namespace
