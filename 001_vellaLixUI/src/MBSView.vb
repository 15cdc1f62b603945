' Hosts a read-only maintenance grid of MBS records and triggers MBS imports. The constructor
' creates an MBSPresenter with this view, and the MBSList property gets the list from the
' presenter and binds a list to the grid. One ImportBase instance, created for "MBS", is shared by
' the import button, the product update button and the history label. Most IMaintenanceControlGrid
' members do nothing, and IsValid and HasChanges return fixed values.
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports MPHL7

Namespace vellaLix.UI
Public Class MBSView
    Implements IMBS, IMaintenanceControlGrid


#Region "Private Data"

    Private _baseMaintenance As IBaseMaintenance
    Private presenter As MBSPresenter
    ''' <summary>
    ''' Created once in the constructor and reused by both buttons and by UpdateHistoryLabel.
    ''' </summary>
    Private MBS As ImportBase


#End Region

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent must run first so the grid and buttons exist. MBS is assigned before
    ''' UpdateHistoryLabel, which reads from it. Both buttons are enabled only when the user holds
    ''' the MBSImport feature.
    ''' </summary>
    Public Sub New(ByVal BaseMaintenance As IBaseMaintenance)
        InitializeComponent()
        vellaLix.UI.BaseMaintenance.ShowFindPanelAndDisableFilters(MaintenanceGrid)
        presenter = New MBSPresenter(Me)
        _baseMaintenance = BaseMaintenance
        MaintenanceGridControl.EmbeddedNavigator.Visible = False

        MBS = New ImportBase("MBS")
        UpdateHistoryLabel()

        btnGetMBS.Enabled = PermissionsManager.HasPermission(SecureFeatures.MBSImport)
        btnUpdateProducts.Enabled = PermissionsManager.HasPermission(SecureFeatures.MBSImport)
    End Sub

#End Region

#Region "IMBS Implementation"

    ''' <summary>
    ''' The getter returns the presenter's collection, while the setter binds the given collection
    ''' to the grid. An empty DataMember makes the collection itself the bound list.
    ''' </summary>
    Public Property MBSList() As DevExpress.Xpo.XPCollection(Of MBS) Implements IMBS.MBSList

        Get
            Return presenter.MBSList
        End Get

        Set(ByVal value As DevExpress.Xpo.XPCollection(Of MBS))
            With MaintenanceGridControl
                .DataSource = value
                .DataMember = ""
            End With
        End Set
    End Property


    Public Sub AddNew() Implements IMaintenanceControlGrid.AddNew

    End Sub

    Public Sub ApplyChanges() Implements IMaintenanceControlGrid.ApplyChanges

    End Sub

    Public Function IsValid() As Boolean Implements IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements IMaintenanceControlGrid.Cancel

    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements IMaintenanceControlGrid.ExcelExport

        ' The sheet title ends with today's date as yyyyMMdd, which is eight digits.
        MainForm.ExportReportToExcel(GridView1, $"Data Maintenance - Benefit Types ({Format(Date.Now, "yyyyMMdd")})", Nothing)

    End Sub

    Public Sub PrintGrid() Implements IMaintenanceControlGrid.PrintGrid
        ' A print preview opens only when the grid reports that printing is available. Otherwise
        ' the user gets an information message.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable",  MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    ''' <summary>
    ''' Delete goes to DeleteRecord and is marked handled, so the grid does not also act on the key.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Public Sub DeleteRecord() Implements IMaintenanceControlGrid.DeleteRecord
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick

    End Sub

    Public Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        Return False
    End Function

    Public Sub ShowRelatedRecords() Implements IMaintenanceControlGrid.ShowRelatedRecords

    End Sub

    Public ReadOnly Property MaintenanceGrid() As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, each call sets PowderBlue rows and clears any active
    ''' filter.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow

        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

#End Region

    ''' <summary>
    ''' The import runs first. A new presenter is then created with this view, and the label is
    ''' refreshed.
    ''' </summary>
    Private Sub btnImportMBS_Click(sender As Object, e As EventArgs) Handles btnGetMBS.Click
        MBS.Process()
        presenter = New MBSPresenter(Me)
        UpdateHistoryLabel()
    End Sub


    ''' <summary>
    ''' Shows whatever history text the shared ImportBase reports.
    ''' </summary>
    Private Sub UpdateHistoryLabel()
        LabelControl1.Text = MBS.GetHistoryInfo()
    End Sub

    ''' <summary>
    ''' Runs the product and service update through the same ImportBase.
    ''' </summary>
    Private Sub btnUpdateProducts_Click(sender As Object, e As EventArgs) Handles btnUpdateProducts.Click
        MBS.UpdateProductsServices()
    End Sub
End Class
End Namespace
