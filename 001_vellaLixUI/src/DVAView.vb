' Shows DVA allied health items in a read-only DevExpress grid and lets users import DVA data and
' update products from it. The view hands itself to a DVAPresenter, which supplies the list
' through the DVAList property. An ImportBase created for "DVA" runs the import, the product
' update and the history text. Of the grid contract, only grid access, export, printing and filter
' setup do real work.
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class DVAView
    Implements MPPresenter.IDVA, IMaintenanceControlGrid

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As DVAPresenter
    Private MBS As ImportBase

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        ' The presenter receives this view, so it can reach back through the IDVA members such as
        ' DVAList.
        presenter = New DVAPresenter(Me)

        _baseMaintenance = BaseMaintenance


        MaintenanceGridControl.EmbeddedNavigator.Visible = False
        ' MBS must exist before UpdateHistoryLabel runs, because that method reads
        ' MBS.GetHistoryInfo.
        MBS = New ImportBase("DVA")
        UpdateHistoryLabel()

        ' Both buttons are gated on the same permission check.
        btnGetDVA.Enabled = PermissionsManager.HasPermission(3021)
        btnUpdateProducts.Enabled = PermissionsManager.HasPermission(3021)

    End Sub

    ''' <summary>
    ''' The setter binds the incoming collection straight to the grid, while the getter asks the
    ''' presenter, so reads do not come from the grid's DataSource.
    ''' </summary>
    Public Property DVAList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.DVAAlliedHealthItems) Implements MPPresenter.IDVA.DVAList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.DVAAlliedHealthItems))
            With MaintenanceGridControl
                .DataSource = value
                .DataMember = ""
            End With
        End Set
        Get
            Return presenter.DVAList
        End Get
    End Property

    ''' <summary>
    ''' The add, apply and cancel operations do nothing, and IsValid always returns True.
    ''' </summary>
    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew
        Exit Sub

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges
        Exit Sub

    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport
        ' The report title ends with today's date in yyyyMMdd form, and fileLocation is not passed
        ' on.
        UI.MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - DVA Fees ({0})", Format(DateTime.Now, "yyyyMMdd")), Nothing)

    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            ' Setting Handled stops the grid from acting on the Delete key itself.
            e.Handled = True
        End If
    End Sub


    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord


    End Sub
    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Nothing converts to False for a Boolean return.
        Return Nothing


    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

    End Sub


    Public ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        Me.GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        Me.GridView1.Appearance.Row.BackColor = Color.PowderBlue
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        ' Each call clears any active filter, whichever way the row is toggled.
        Me.GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub btnImportMBS_Click(sender As Object, e As EventArgs) Handles btnGetDVA.Click

        MBS.Process()
        ' A new presenter is built only after Process returns, and the history label is then
        ' refreshed from MBS.
        presenter = New DVAPresenter(Me)
        UpdateHistoryLabel()
    End Sub
    Private Sub UpdateHistoryLabel()
        lblHistory.Text = MBS.GetHistoryInfo
    End Sub


    Private Sub btnUpdateProducts_Click(sender As Object, e As EventArgs) Handles btnUpdateProducts.Click
        MBS.UpdateProductsServices()
    End Sub
End Class
End Namespace
