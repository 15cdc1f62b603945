' A grid-based maintenance control for third-party billers, which are Client records held in an
' XPO collection. The constructor creates a ThirdPartyPresenter, passing itself, and the presenter
' supplies the list through the ThirdPartyList setter. Adding and editing go through a modal
' ThirdPartyAddition form that works on the grid's current collection. Deletes, from the Delete
' key or the navigator's Remove button, pass a confirmation and a referential-integrity check
' before the client is deleted through the presenter's uOW. ApplyChanges, Cancel and HasChanges
' all act through that same presenter, so the grid and the unit of work must share one presenter
' instance.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class ThirdPartyBillersView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IThirdParty, IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As ThirdPartyPresenter

#Region " ThirdParty Subs "
    ''' <summary>
    ''' Name of the grid column holding each row's GUID, which GetRecord reads for the
    ''' related-records lookup.
    ''' </summary>
    Private Const IDField As String = "ClientGUID"
    ''' <summary>
    ''' Column whose value names the record in the deletion and related-records dialogs.
    ''' </summary>
    Const FieldName As String = "FirstName"

#End Region

#Region "Initialisation - equivalent to new"
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The find panel is set up on GridView1, reached through the MaintenanceGrid property,
        ' before the presenter exists.
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' This Sub is equivalent to GetData
        Presenter = New ThirdPartyPresenter(Me)

        ' The host is stored only after the presenter is built, so anything the presenter's
        ' constructor calls back into cannot use _baseMaintenance yet.
        _baseMaintenance = BaseMaintenance

        ' Only tooltips change here; the Remove button's behaviour is replaced in the navigator
        ' ButtonClick handler.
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

#End Region

#Region "IThirdParty Methods and properties"

    ''' <summary>
    ''' Left empty because new billers are created through btnAddThirdParty and the
    ''' ThirdPartyAddition form instead.
    ''' </summary>
    Public Sub AddNew() Implements IThirdParty.AddNew, IMaintenanceControlGrid.AddNew
        'Do  none of this actually in the second tier
    End Sub


    Public Sub ApplyChanges() Implements IThirdParty.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True every time, so in practice this always calls Presenter.Update.
        If IsValid Then
            Presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IThirdParty.IsValid, IMaintenanceControlGrid.IsValid
        'Repository row validation should suffice here
        Return True
    End Function


    Public Sub Cancel() Implements IThirdParty.Cancel, IMaintenanceControlGrid.Cancel
        ' Discards pending edits held in the presenter's unit of work; the grid is not refreshed
        ' here.
        Presenter.uOW.DropChanges()
    End Sub

    Public Property ThirdPartyList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Client) Implements IThirdParty.ThirdPartyList
        Get
            ' The getter returns the presenter's list, not the grid's DataSource, so the two agree
            ' only if the presenter set this property with that same list.
            Return Presenter.ThirdPartyList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Client))
            'Set the grid data source to the object structure provided by the Presenter
            With MaintenanceGridControl
                ' The setter only binds the value to the grid and never stores it, and
                ' RefreshDataSource redraws the rows from it.
                .DataSource = value
                .RefreshDataSource()
            End With
        End Set
    End Property

    Private Function GetCurrentClient() As Data.Client
        ' TryCast yields Nothing when the focused row is not a Client, for example when no row is
        ' focused.
        Return TryCast(MaintenanceGrid.GetRow(MaintenanceGrid.FocusedRowHandle), Data.Client)
    End Function

    Private Function GetCurrent3rdPartyClientList() As XPCollection(Of Data.Client)
        Return TryCast(MaintenanceGridControl.DataSource, XPCollection(Of Data.Client))
    End Function
    Private Sub CreateNewThrirdParty(newClient As Data.Client)
        ' A Nothing client opens the form to add a new biller; a non-Nothing client opens it on
        ' that existing record.
        Dim ThirdPartyForm As Form = New ThirdPartyAddition(GetCurrent3rdPartyClientList, newClient)
        ThirdPartyForm.StartPosition = FormStartPosition.CenterScreen
        ' The grid is redrawn only when the dialog returns OK; a cancelled dialog leaves the
        ' display unchanged.
        If ThirdPartyForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            MaintenanceGridControl.RefreshDataSource()
        End If
    End Sub
    Private Sub btnAddThirdParty_Click(sender As System.Object, e As System.EventArgs) Handles btnAddThirdParty.Click
        CreateNewThrirdParty(Nothing)
    End Sub

    Private Sub btnAddress_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnEdit.ButtonClick
        CreateNewThrirdParty(GetCurrentClient())
    End Sub

    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim view As GridView = sender
        ' The new-item row has no Client yet, so it gets the disabled button, and every other row
        ' gets btnEdit, which opens the edit form.
        If e.Column.Name = "colAddressButton" Then
            ' Select a repository item to be used for in-place editing for
            ' cells within the required column, depending on the underlying
            ' cell value and the row currently in edit.
            If view.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = btnAddressDisabled
            Else
                e.RepositoryItem = btnEdit
            End If
        End If
    End Sub

#End Region

#Region "IMaintenanceControlGrid Methods and properties"

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        If DevExpress.XtraEditors.XtraMessageBox.Show("Third Party Export to Excel is limited to names only in this release - A future release will eport all details", "Export to Excel", MessageBoxButtons.OKCancel) = DialogResult.OK Then
            ' Switches the grid to GridView2, the names-only layout, for the export, then switches
            ' back to GridView1 once the export returns.
            MaintenanceGridControl.MainView = GridView2

            GridView2.BestFitColumns()
            ' The report title ends with the current date in yyyyMMdd format.
            MainForm.ExportReportToExcel(GridView2, String.Format("Data Maintenance - 3rd Party Billers ({0})", Format(System.DateTime.Now, "yyyyMMdd")), Nothing)
            MaintenanceGridControl.MainView = Me.GridView1
        End If
    End Sub


    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marks the key as handled so the grid does not act on Delete beyond the confirmed
            ' DeleteRecord path.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(RecordID As System.Guid) As Boolean
        ' A new integrity checker is built for each call, and a False result means other tables
        ' still reference this biller.
        Return New MaintenanceReferentialIntegrity().OKToDelete(MaintenanceTables.ThirdPartyBillers, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        If DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The name is read before the Nothing check so it is ready for the related-records dialog.
        Dim selClient = TryCast(GridView1.GetRow(GridView1.FocusedRowHandle), Data.Client)
        Dim selClientName = CStr(GridView1.GetFocusedRowCellValue(GridView1.Columns(FieldName)))
        If selClient Is Nothing Then
            Exit Sub
        End If
        If CanDeleteRecord(selClient.ClientGUID) Then
            ' A client already marked deleted is skipped, so pressing Delete twice does not delete
            ' it twice.
            If Not selClient.IsDeleted Then
                presenter.uOW.Delete(selClient)
            End If
        Else
            ' When deletion is blocked, the host shows the records that reference this biller
            ' instead.
            _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.ThirdPartyBillers, selClient.ClientGUID, selClientName, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                DeleteRecord()
                ' Setting Handled stops the navigator's built-in remove, so rows are removed only
                ' after confirmation and the integrity check.
                e.Handled = True
        End Select
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Reports pending changes from the unit of work's TrackingChanges flag, not from the
        ' grid's state.
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty
        GetRecord(RecordID, RecordName)
        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.ThirdPartyBillers, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        ' Both values come from the focused row of GridView1: the GUID from the ClientGUID column
        ' and the display text from the FirstName column.
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), System.Guid)
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub


    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property


    ''' <summary>
    ''' Besides toggling the auto-filter row, each call also sets PowderBlue row colouring and
    ''' clears any active filter, whatever value is passed.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        With Me.GridView1
            .OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
            .Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
            .Appearance.Row.Options.UseBackColor = True
            .OptionsView.EnableAppearanceEvenRow = True
            .OptionsView.EnableAppearanceOddRow = True
            .ActiveFilter.Clear()
        End With
    End Sub




#End Region

End Class
End Namespace
