' Maintenance screen for benefit type records, edited directly in a grid. A presenter supplies the
' XPO collection, and the view binds it to the grid through a binding source. Saving and change
' detection both end the pending row edit first, so the presenter and its unit of work see the
' latest values. A delete starts from the Delete key or the navigator's Remove button. It asks for
' confirmation, runs a referential integrity check on the focused row, and then either deletes the
' object or has the host list the related records that block it.
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
Public Class BenefitTypesView
    Implements IBenefitTypes, IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance

    ''' <summary>
    ''' These must match the grid's column field names, because the focused row's key and display
    ''' text are read by looking up these names.
    ''' </summary>
    Private Const IDField As String = "BenefitTypeGUID"
    Private Const FieldName As String = "BenefitType_"

    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid) 'this turns the find panel on and turns off column filtering

        ' The presenter receives this view, and BenefitTypesList's getter reads from the
        ' presenter.
        presenter = New BenefitTypesPresenter(Me)

        _baseMaintenance = BaseMaintenance

        With MaintenanceGridControl.EmbeddedNavigator.Buttons
            .Append.Hint = "Add"
            .CancelEdit.Hint = "Cancel Edit"
            .Edit.Hint = "Edit"
            .EndEdit.Hint = "End Edit"
            .First.Hint = "First"
            .Last.Hint = "Last"
            .Next.Hint = "Next"
            .NextPage.Hint = "Next Page"
            .Prev.Hint = "Previous"
            .PrevPage.Hint = "Previous Page"
            .Remove.Hint = "Remove"
        End With
    End Sub

#Region " Fields "
    Private presenter As BenefitTypesPresenter


#End Region

#Region " Properties "
    ''' <summary>
    ''' The getter returns the presenter's collection, not whatever the binding source holds. The
    ''' setter rebinds with binding suspended, so the grid does not refresh against a half-assigned
    ''' source.
    ''' </summary>
    Public Property BenefitTypesList() As DevExpress.Xpo.XPCollection(Of BenefitType) Implements IBenefitTypes.BenefitTypesList
        Get
            Return presenter.BenefitTypesList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of BenefitType))
            With BenefitTypesBindingSource
                .SuspendBinding()
                .DataSource = value
                ' An empty DataMember binds to the collection itself rather than to one of its
                ' properties.
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property
#End Region

#Region " Methods "

    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        BenefitTypesBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then
            ' EndEdit commits the row being edited into its object before the presenter saves;
            ' without it, the last edited cell could be left out of the update.
            BenefitTypesBindingSource.EndEdit()
            presenter.Update()
        End If
    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        ' Validation always passes, so ApplyChanges always commits and updates.
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        BenefitTypesBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The export title ends with the current date written as eight digits, year then month
        ' then day, in parentheses.
        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Benefit Types ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)
    End Sub


    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' Print preview opens only when printing is available; otherwise control falls through to
        ' the message.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
            Exit Sub
        End If
        XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Marking the key handled keeps the grid from acting on Delete itself, so the
            ' confirmation and integrity check run instead.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        Return New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.BenefitTypes, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim answer As DialogResult

        answer = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Any answer other than OK, including closing the dialog, leaves the record untouched.
        If answer <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim RecordID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        Dim RecordName As String = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))

        If CanDeleteRecord(RecordID) Then
            ' The record is found by its key in the bound collection; if no match is found,
            ' nothing is deleted.
            Dim toDelete As BenefitType = BenefitTypesList.Lookup(RecordID)
            If toDelete IsNot Nothing Then
                toDelete.Delete()
            End If
        Else
            ' When related records block the delete, the host shows them, labelled with the row's
            ' display name.
            _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.BenefitTypes, RecordID, RecordName, False)
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DeleteRecord()
            ' Handling the Remove click suppresses the navigator's own removal, so deletion goes
            ' through the same confirmed path.
            e.Handled = True
        End If
    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first makes a change still in progress in the grid count as a change.
        BenefitTypesBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecordID As Guid = Guid.Empty
        Dim RecordName As String = String.Empty

        ' GetRecord overwrites both values by reference from the focused row.
        GetRecord(RecordID, RecordName)

        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.BenefitTypes, RecordID, RecordName, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns(IDField)), Guid)
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns(FieldName))
    End Sub
#End Region

#Region " Properties "
    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the auto filter row, this fixes the row colours and clears any active
    ''' filter, so rows hidden by an earlier filter reappear.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        'Get rid of flicker on grid when filter is clicked
        GridView1.Appearance.Row.BackColor = System.Drawing.Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True

        Me.GridView1.ActiveFilter.Clear()
    End Sub
#End Region

End Class
End Namespace
