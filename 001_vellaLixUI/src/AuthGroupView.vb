Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Grid screen for auth groups. Rows cannot be added or deleted, only edited or set inactive.
''' </summary>
Public Class AuthGroupView
    Implements MPPresenter.IMedicareAuthGroup
    Implements IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As MedicareAuthGroupPresenter

    Private Const IDField = "AuthGroupId"
    Private Const FieldName = "AuthGroupName"

    Sub New(ByVal BaseMaintenance As IBaseMaintenance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(Me.MaintenanceGrid)

        Me.presenter = New MedicareAuthGroupPresenter(Me)     'Setup to handle business rule and access to ORM
        Me._baseMaintenance = BaseMaintenance

        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"

    End Sub

    Property MedicareAuthGroupList() As XPCollection(Of Data.MedicareAuthGroup) Implements MPPresenter.IMedicareAuthGroup.MedicareAuthGroupList
        Get
            Return presenter.MedicareAuthGroupList
        End Get
        Set(ByVal Value As XPCollection(Of Data.MedicareAuthGroup))
            ' Binding is suspended while the source is swapped so the grid does not react to the
            ' half-set state. An empty DataMember binds straight to the collection.
            With Me.MedicareAuthGroupBindingSource
                .SuspendBinding()
                .DataSource = Value
                .DataMember = ""
                .ResumeBinding()
            End With

            ' Column widths are refitted each time a new collection is assigned, so they match the
            ' loaded values.
            Me.GridView1.BestFitColumns()
        End Set
    End Property


#Region "Public functions"
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

        '----------------------------------------------------------
        '   Since we don't allow New records to be created in this
        '   maintenance screen, no point running this code
        '----------------------------------------------------------

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges

    End Sub

    Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid

        Return True

    End Function

    Sub Cancel() Implements IMaintenanceControlGrid.Cancel

        ' Discards the uncommitted edit of the current row only.
        Me.MedicareAuthGroupBindingSource.CancelEdit()

    End Sub

    Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport

        MainForm.ExportReportToExcel(Me.GridView1, String.Format("Data Maintenance - Auth Groups ({0})", Format(Date.Now, "yyyyMMdd")), Nothing)

    End Sub

    Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid

        ' The preview opens only when printing is available. Otherwise the user is told to check
        ' the printer.
        If Me.MaintenanceGridControl.IsPrintingAvailable = True Then
            Me.MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End If

    End Sub

#End Region

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        ' Handled stops the grid from deleting the focused row. Groups are retired by clearing
        ' Active instead.
        If e.KeyCode = Keys.Delete Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Auth Groups cannot be deleted - Please uncheck the ""Active"" checkbox if the Auth Group is no longer required", "Delete not permitted", MessageBoxButtons.OK)
            e.Handled = True
        End If

    End Sub

    Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord

    End Sub


    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

        ' The Remove button is already hidden and disabled in the designer. This handler still
        ' blocks deletion if it is ever shown again.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Auth Groups cannot be deleted - Please uncheck the ""Active"" checkbox if the Auth Group is no longer required", "Delete not permitted", MessageBoxButtons.OK)
            e.Handled = True
        End If

    End Sub

#Region "IMaintenanceControl Mambers"

    Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges

        'Note: Because of the way the newly added code works back in IMaintenanceControl (i.e. with almost every part of the screen), 
        'need to do the following now to ensure HasChanges works as expected (since previously a user could save the changes by clicking 
        'in a cell before *or* by pressing OK). Note: If do this, then don't need to check HasChanges via 
        'BaseMaintenance.bbSaveAndClose_ItemClick().

        Me.MedicareAuthGroupBindingSource.EndEdit()

        ' Without the EndEdit above, a value still being edited in a cell would not be tracked
        ' yet, and this would report no changes.
        Return Me.presenter.uOW.TrackingChanges

    End Function

    Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords
        ' Nothing gives 0 for an Integer, so 0 is passed on if GetRecord does not set an id.
        Dim RecordID As Integer = Nothing
        Dim RecordName As String = String.Empty

        GetRecord(RecordID, RecordName)

        Me._baseMaintenance.ShowRelatedRecords(ApplicationEnums.MaintenanceTables.MedicareAuthGroup, RecordID, RecordName, False)

    End Sub

    Private Sub GetRecord(ByRef RecordID As Integer, ByRef RecordName As String)

        ' IDField and FieldName must match the FieldName values of colID and colAuthGroupName in
        ' the designer, or the column lookup fails.
        RecordID = Me.GridView1.GetFocusedRowCellValue(Me.GridView1.Columns(IDField))
        RecordName = Me.GridView1.GetFocusedRowCellDisplayText(Me.GridView1.Columns(FieldName))

    End Sub

#End Region

#Region "Implementations of IMaintenanceControlGrid"

    ReadOnly Property MaintenanceGrid As GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return Me.GridView1
        End Get
    End Property

    Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow

        '/* Change the rows' appearance 
        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True

        '/* Remove the existing filter from the auth groups view, even if the user has defined the filter elsewhere
        Me.GridView1.ActiveFilter.Clear()
    End Sub

#End Region


End Class
End Namespace
