' Provides a grid screen for maintaining item records. The ItemsPresenter created in the
' constructor supplies the XPO item collection and the account, GST code and service type lookup
' lists through the IItems properties, and row edits flow through ItemsBindingSource into the
' presenter's unit of work. The hosting maintenance screen drives the grid through
' IMaintenanceControlGrid: ApplyChanges validates every row before ending the edit and calling
' presenter.Update, and HasChanges commits any open edit before asking the unit of work for
' changes. Deletion is gated by the edit permission read on Load and by a referential-integrity
' check. Without that permission the grid becomes read only and a flyout warning is shown.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports System.ComponentModel

Namespace vellaLix.UI
Public Class ItemsView : Implements IItems, IMaintenanceControlGrid
    ''' <summary>
    ''' Host screen passed to the constructor, used to show related records for a focused row and
    ''' records that block a delete.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    ''' <summary>
    ''' Set only in the Load handler and False until then, so DeleteRecord does nothing if it is
    ''' called before Load.
    ''' </summary>
    Private _canEdit As Boolean
    ''' <summary>
    ''' Created by InitialiseFlyout; ShowFlyoutWarning relies on it already existing.
    ''' </summary>
    Private _fp As MaintenanceFlyoutWarning
    Private presenter As ItemsPresenter
    ''' <summary>
    ''' Grid field names that DeleteRecord and GetRecord use to read the focused row's key and its
    ''' display name.
    ''' </summary>
    Private Const IDField As String = "ItemGUID"
    Private Const FieldName As String = "ItemDescription"


    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' turn on the filter panel in this control
        InitialiseFlyout()
        ' The Global prefix is needed because the BaseMaintenance parameter shadows the type of
        ' the same name inside this constructor.
        Global.vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)
        ' _baseMaintenance is assigned only after the presenter is built, so it is still Nothing
        ' while the presenter's constructor runs.
        presenter = New ItemsPresenter(Me)
        _baseMaintenance = BaseMaintenance


        ' Tooltip text for each button of the grid's embedded navigator.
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


    Public Property ItemsList() As XPCollection(Of Items) Implements IItems.ItemsList
        Get
            ' Returns the presenter's collection, not whatever was last assigned to the binding
            ' source.
            Return presenter.ItemsList
        End Get
        Set(ByVal value As XPCollection(Of Items))

            With ItemsBindingSource
                ' Binding is suspended while the data source is swapped, so the grid does not
                ' react to the change until ResumeBinding.
                .SuspendBinding()
                .DataSource = value
                .ResumeBinding()
            End With
            ' Columns are resized to fit the newly bound data.
            GridView1.BestFitColumns()
        End Set
    End Property

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        ' The new row is created through the binding source, so it appears in the grid bound to
        ' ItemsBindingSource.
        ItemsBindingSource.AddNew()

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' If validation fails, the open edit is left as it is and nothing is saved.
        If IsValid() Then
            ' Ending the edit first pushes the current row's values into its object before the
            ' presenter saves.
            ItemsBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first bad item and shows one message for it. A description that is Nothing,
    ''' empty or only spaces fails. An accounting code of 31 characters fails and one of 30 passes.
    ''' A blank code is not checked.
    ''' </summary>
    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        Dim bReturn As Boolean = True
        Dim it As Items

        'check for items have a description
        For Each it In ItemsBindingSource.List
            If String.IsNullOrWhiteSpace(it.ItemDescription) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Item Description must be filled in.  Please check all the items.", "Item Description missing", MessageBoxButtons.OK, MessageBoxIcon.Error)
                bReturn = False
                Exit For
            End If

            'ensure the accounting item code is less that 30 char

            If Not String.IsNullOrWhiteSpace(it.AccountingItemCode) Then
                If it.AccountingItemCode.Length > 30 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Accounting Item Code must be 30char only.  Please check all the items.", "Accounting Item Code is not valid", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    bReturn = False
                    Exit For
                End If
            End If


        Next

        Return bReturn

    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        ItemsBindingSource.CancelEdit()
    End Sub


    ''' <summary>
    ''' For the colour and duration columns on rows whose IsConsultationType is false, the text N/A
    ''' is drawn centred in place of the value. Setting Handled stops the grid drawing its default
    ''' content over it.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        'you can manipulate the font when you draw the cell

        If e.Column.FieldName = "ConsultationTypeColour" Or _
            e.Column.FieldName = "DefaultConsultationDuration" Then
            If Not CBool(GridView1.GetRowCellValue(e.RowHandle, "IsConsultationType")) Then
                With e
                    .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    .Appearance.Options.UseTextOptions = True
                    .Appearance.DrawString(.Cache, "N/A", .Bounds)
                    .Handled = True
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same rule as the custom draw: the editor is cancelled for these two columns on
    ''' non-consultation rows, so the N/A cells cannot be edited.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If view.FocusedColumn.FieldName = "ConsultationTypeColour" Or _
        view.FocusedColumn.FieldName = "DefaultConsultationDuration" Then
            If Not CBool(GridView1.GetRowCellValue(view.FocusedRowHandle, "IsConsultationType")) Then
                e.Cancel = True
            End If
        End If

    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title ends with today's date in yyyyMMdd form.
        MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Items ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when the printing library is available. Otherwise the user is
        ' told to check the printer.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Select Case e.KeyCode
            ' The Delete key goes through DeleteRecord, and e.Handled stops the grid acting on the
            ' key itself.
            Case Keys.Delete
                DeleteRecord()
                e.Handled = True
            Case Else
        End Select
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        ' A new integrity checker is made for each call. It decides whether any other table still
        ' refers to this item.
        Return New MaintenanceReferentialIntegrity().OKToDelete(MaintenanceTables.Items, RecordID)
    End Function

    ''' <summary>
    ''' Does nothing without edit permission. After confirmation it reads the focused row's key and
    ''' name. If nothing references the row, the matching object in the presenter's collection is
    ''' deleted, or only the grid row is removed when no object matches the key. If references
    ''' exist, the host screen lists the related records instead.
    ''' </summary>
    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        If _canEdit Then

            Dim msg As String = "Delete Record?"
            Dim iRet As DialogResult = XtraMessageBox.Show(msg, "Confirm Delete", MessageBoxButtons.OKCancel)

            If iRet = DialogResult.OK Then
                'Code for deleting a record....

                'get the ID of the record to delete
                Dim id As Guid = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
                Dim recordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

                If CanDeleteRecord(id) Then
                    'Referential Integrity doesn't exist so we can delete the row now
                    Dim obj As Items = ItemsList.Lookup(id)

                    If obj IsNot Nothing Then
                        obj.Delete()
                    Else
                        GridView1.DeleteRow(GridView1.FocusedRowHandle)
                    End If
                Else
                    'Referential Integrity DOES exist so now se the base maintenance class to highlight the affected records
                    _baseMaintenance.ShowDeletionRelatedRecords(MaintenanceTables.Items, id, recordName, False)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' The navigator's Remove button is routed through DeleteRecord, so the permission and
    ''' integrity checks apply. Handled stops the navigator removing the row directly.
    ''' </summary>
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The lookup stores the account GUID and shows its abbreviation. The two ID columns are hidden
    ''' from the drop-down.
    ''' </summary>
    Public WriteOnly Property AccountList() As XPCollection(Of Account) Implements IItems.AccountList
        Set(ByVal value As XPCollection(Of Account))
            With Me.ddAccount
                .DataSource = value
                .ValueMember = "AccountGUID"
                .DisplayMember = "AccountAbbreviation"
                .Columns("AccountID").Visible = False
                .Columns("AccountTypeID").Visible = False
            End With
        End Set
    End Property
    Public WriteOnly Property GSTCodeList() As XPCollection(Of GSTCode) Implements IItems.GSTCodeList
        Set(ByVal value As XPCollection(Of GSTCode))
            With Me.ddGSTCode
                .DataSource = value
                .ValueMember = "GSTCodeGUID"
                .DisplayMember = "GSTCode_"

            End With
        End Set
    End Property

    Public WriteOnly Property ServiceTypeList() As XPCollection(Of ServiceType) Implements IItems.ServiceTypeList
        Set(ByVal value As XPCollection(Of ServiceType))
            With ddServiceType
                .DataSource = value
                ' Value and display use the same field, so a row stores the service type text
                ' itself rather than a key.
                .ValueMember = "ServiceType_"
                .DisplayMember = "ServiceType_"
            End With
        End Set
    End Property

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first means an in-progress cell change counts as a change. It also
        ' commits that edit even when the caller is only asking.
        ItemsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Guid Nothing is Guid.Empty. Both values are filled in by GetRecord through ByRef.
        Dim id As Guid = Nothing
        Dim recordName As String = String.Empty

        GetRecord(id, recordName)

        _baseMaintenance.ShowRelatedRecords(MaintenanceTables.Items, id, recordName, False)
    End Sub

    ''' <summary>
    ''' Reads the focused row's key and display name into the ByRef arguments. ShowRelatedRecords
    ''' passes them to the host screen.
    ''' </summary>
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        'Code for getting the ID of the selected record

        'This is a grid so we can get the selected record directly
        RecordID = GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField))
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

    End Sub


    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    ''' <summary>
    ''' The row colour and even/odd appearance are set whatever the flag is. Any active filter is
    ''' cleared on each call.
    ''' </summary>
    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        'turn on the appearance for the active filter row
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True

        'clear previous filters
        Me.GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub repobtnEditItemCode_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repobtnEditItemCode.ButtonClick
        ' The focused cell's display text is the lookup key. With no text, no lookup form is
        ' opened.
        If String.IsNullOrEmpty(GridView1.GetFocusedDisplayText) Then
            Exit Sub
        Else
            Dim frm As New MBSLookup(GridView1.GetFocusedDisplayText)
            ' The three fees are copied into the focused row only when the lookup form returns OK.
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'set the values in row
                GridView1.SetFocusedRowCellValue(Me.colMBSBenefit85, frm.BenefitFeeToSet)
                GridView1.SetFocusedRowCellValue(Me.colMBSScheduleFee, frm.ScheduleFeeToSet)
                GridView1.SetFocusedRowCellValue(Me.colDVAFee, frm.DVAFeeToSet)

            End If
        End If

    End Sub

    Public Sub ShowFlyoutWarning()
        ' Depends on InitialiseFlyout, which the constructor calls before this can run.
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout()
        ' Add a flyout panel to the form.

        _fp = New MaintenanceFlyoutWarning
        ' link the flyout to this form
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1

        ' The flyout is added to this control's Controls collection and then hidden at once, so it
        ' appears only when ShowFlyoutWarning pops it up.
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    Private Sub ItemsView_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Every edit-dependent behaviour in this control reads _canEdit, which is set from this
        ' permission check.
        _canEdit = PermissionsManager.HasPermission(18)
        If _canEdit Then
            'disable read only mode
            MaintenanceGrid.OptionsBehavior.ReadOnly = False
        Else
            'disable the OK and Apply Buttons
            BaseMaintenance.btnApply.Enabled = False
            ' Without permission the host's Apply and OK buttons are disabled and its description
            ' is marked read only.
            BaseMaintenance.btnOK.Enabled = False
            'set description label
            BaseMaintenance.lblDescription.Text &= " (Read Only)"
            'enable read only mode
            MaintenanceGrid.OptionsBehavior.ReadOnly = True
            ShowFlyoutWarning()
        End If

    End Sub
End Class
End Namespace
