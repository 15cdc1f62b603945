' Provides a grid screen for maintaining referral reasons, driven by a host maintenance form
' through IMaintenanceControlGrid. A presenter supplies an XPO collection, which the property
' setter binds to the grid through ReferralReasonBindingSource. Deleting, whether by the Delete
' key or the navigator's Remove button, follows one path: the user confirms, the referential
' integrity check runs, and then the object is either deleted or the host shows the records that
' block it. Saving and change detection both commit any pending grid edit first and then defer to
' the presenter.
Imports DevExpress.Data.Filtering
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class ReferralReasonView

    Implements MPPresenter.IReferralReason
    Implements IMaintenanceControlGrid

    ''' <summary>
    ''' Host form, used to display dependent records when a deletion is blocked and when the user
    ''' asks to see related records.
    ''' </summary>
    Private _baseMaintenance As IBaseMaintenance
    ''' <summary>
    ''' A new instance is created on each CanDeleteRecord call.
    ''' </summary>
    Private _mri As MPPresenter.MaintenanceReferentialIntegrity
    Private presenter As MPPresenter.ReferralReasonPresenter

    ''' <summary>
    ''' IDField and FieldName must match GridView1 column names, because DeleteRecord and GetRecord
    ''' read the focused row through them.
    ''' </summary>
    Private Const IDField = "ReferralReasonGUID"
    Private Const FieldName = "ReferralReason_"

    Public Sub New(BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        Call vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)

        'Set presenter
        Me.presenter = New MPPresenter.ReferralReasonPresenter(Me)
        Me._baseMaintenance = BaseMaintenance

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

#Region " Interface Methods "

    ''' <summary>
    ''' Adds a new record
    ''' </summary>
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        Me.ReferralReasonBindingSource.AddNew()
    End Sub

    ''' <summary>
    ''' Validates and saves changes
    ''' </summary>
    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        ' IsValid returns True, so EndEdit and Update run on every call. EndEdit comes first so
        ' that an edit still open in the grid reaches the object before the presenter saves.
        If Me.IsValid Then
            Me.ReferralReasonBindingSource.EndEdit()
            Me.presenter.Update()
        End If
    End Sub

    ''' <summary>
    ''' Validates entries
    ''' </summary>
    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        ' No rules are checked, so every entry is accepted.
        Return True
    End Function

    ''' <summary>
    ''' Reverts changes
    ''' </summary>
    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
        Me.ReferralReasonBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' Points to the MPData data layer
    ''' </summary>
    Public Property ReferralReasonList As DevExpress.Xpo.XPCollection(Of Data.ReferralReason) Implements IReferralReason.ReferralReasonList
        Get
            ' Reads come from the presenter, while writes only rebind the grid. DeleteRecord looks
            ' up objects through this getter.
            Return Me.presenter.ReferralReasonList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.ReferralReason))

            With Me.ReferralReasonBindingSource
                ' Binding is suspended while the data source is swapped, so the grid does not
                ' react to a half-set source. DataMember is cleared because the collection itself
                ' is the list.
                .SuspendBinding()
                .DataSource = value
                .DataMember = ""
                .ResumeBinding()
            End With
        End Set
    End Property
    Public Sub ExcelExport(fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport

        ' The export title carries the current date as an eight-digit yyyyMMdd stamp.
        MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - Referral Reason ({Format(Date.Now, "yyyyMMdd")})", Nothing)

    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid

        ' If printing is not available, the user gets an explanation instead of a preview.
        If Me.MaintenanceGridControl.IsPrintingAvailable Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        ' The Delete key uses the same confirmation and integrity path as the navigator's Remove
        ' button. Setting Handled stops the grid from acting on the key itself.
        If e.KeyCode = Keys.Delete Then
            Call DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
        _mri = New MaintenanceReferentialIntegrity
        ' Returns True only when the integrity check finds that the referral reason with this ID
        ' may be removed.
        Return _mri.OKToDelete(ApplicationEnums.MaintenanceTables.ReferralReason, RecordID)
    End Function

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
        Dim result As DialogResult
        Dim RecId As Guid
        Dim RecName As String
        Dim record As Data.ReferralReason

        'Ask user if ok to remove record
        result = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If result = DialogResult.OK Then
            ' The ID and display text are taken from the focused row, so the record that gets
            ' deleted is whichever row has focus when OK is pressed.
            RecId = CType(Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField)), Guid)
            RecName = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))

            If CanDeleteRecord(RecId) Then

                ' Lookup searches the bound collection by key, and the Nothing check skips the
                ' delete when the ID is not found there.
                record = Me.ReferralReasonList.Lookup(RecId)
                If Not record Is Nothing Then record.Delete()

            Else
                ' When the delete is blocked, the host lists the dependent records together with
                ' the record's name, so the user can see why.
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.ReferralReason, RecId, RecName, False)
            End If
        End If

    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Intercepting Remove and setting Handled keeps the navigator's default removal from
        ' bypassing the confirmation and the integrity check.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Call DeleteRecord()
            e.Handled = True
        End If
    End Sub


    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        Me.ReferralReasonBindingSource.EndEdit() 'workaround to get final change in the event it was still being edited when user pressed SAVE
        ' The result comes from the presenter's unit of work, not from the binding source.
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        Dim RecId As Guid = Guid.Empty
        Dim RecName As String = String.Empty
        ' GetRecord overwrites both ByRef arguments with the focused row's values.
        GetRecord(RecId, RecName)
        _baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.ReferralReason, RecId, RecName, False)
    End Sub
    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField)), Guid)
        RecordName = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))
    End Sub

    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        ' Only the filter row's visibility depends on the argument. The row colour and the even
        ' and odd row appearance are reapplied on every call.
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True

        'In order to ensure the AppearancePrint.EvenRow and AppearancePrint.OddRow settings are available for the GridView, set the following properties to true:
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True

        ' Clearing the active filter makes rows hidden by an earlier filter visible again,
        ' whichever value was passed in.
        Me.GridView1.ActiveFilter.Clear()

    End Sub

End Class
End Namespace
