' A form that lists client access records in a grid, lets the user edit their permission columns,
' and leaves loading and saving to a presenter. The presenter is built with the form and fills it
' through the IClientAccessReport properties. Any edit to a permission column flags that row as a
' manual update. Apply and OK both save through ApplyChanges. Report, or an edit dialog closed
' with OK, reloads the list through GetUserManualUpdateClientAccess.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class ClientAccessManualUpdateReport
  Implements MPPresenter.IClientAccessReport

  Private presenter As ClientAccessManualUpdateReportPresenter
  Private refreshhelper As GridRefreshHelper
  Sub New()
    MyBase.New

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call.
    Me.grdClientAccess.ExternalRepository = MainForm.mpPersistentRepository

    ' These lookups read from the external repository set just above, so that assignment has to
    ' come first.
    Me.colConsultations.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddConsulationPermissions")
    Me.colHistory.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddHistoryPermissions")
    Me.colDemographics.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddHistoryPermissions")
    Me.colDocuments.ColumnEdit = Me.grdClientAccess.ExternalRepository.Items("ddDocumentPermissions")

    ' The criteria 1=0 matches no row, so the collection stays empty until the presenter supplies
    ' data.
    Me.xpcClientAccess.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
    presenter = New ClientAccessManualUpdateReportPresenter(Me)
    ' The helper gets the grid view and the ClientAccessGUID field name.
    refreshhelper = New GridRefreshHelper(Me.gvClientAccess, "ClientAccessGUID")
  End Sub

  Private _clientAccessList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.ClientAccess)
  Public Property ClientAccessList As DevExpress.Xpo.XPCollection(Of Data.ClientAccess) Implements IClientAccessReport.ClientAccessList
    Get
      Return _clientAccessList
    End Get
    Set(Value As DevExpress.Xpo.XPCollection(Of Data.ClientAccess))
      ' The view state is saved before the data source is replaced and reloaded after it, so the
      ' order of these steps matters.
      refreshhelper.SaveViewInfo()
      _clientAccessList = Value
      Me.grdClientAccess.DataSource = _clientAccessList
      refreshhelper.LoadViewInfo()
    End Set
  End Property

  Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IClientAccessReport.ClientList
    Set(value As ICollection(Of Data.UserVisibleClientList))
      Me.ddClient.DataSource = value
    End Set
  End Property

  Public WriteOnly Property UsersList As ICollection(Of Data.Users) Implements IClientAccessReport.UsersList
    Set(value As ICollection(Of Data.Users))
      Me.ddUser.DataSource = value
    End Set
  End Property

  Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
    Me.presenter.ApplyChanges()
  End Sub

  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    ' Changes are applied before the form closes. Cancel closes without applying them.
    Me.presenter.ApplyChanges()
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub

  Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
    If Me.grdClientAccess.IsPrintingAvailable Then
      Me.gvClientAccess.ShowPrintPreview()
    Else
      DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on",
                                                 "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End If
  End Sub

  Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
    ' The name gets today's date as eight digits, yyyyMMdd.
    Dim filename = String.Format("ClientAccessManualUpdate_{0}",
                                 Format(Today(), "yyyyMMdd"))


    MainForm.ExportReportToExcel(Me.gvClientAccess, filename, Nothing)
  End Sub

  Private Sub gvClientAccess_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvClientAccess.CellValueChanged
    Select Case e.Column.Name

      ' Setting colManualUpdate raises this event again, but that column is not in this case list,
      ' so it does not loop.
      Case Me.colConsultations.Name, Me.colDemographics.Name, Me.colHistory.Name, Me.colDocuments.Name
        Me.gvClientAccess.SetRowCellValue(e.RowHandle, Me.colManualUpdate, True)
    End Select
  End Sub

  Private Sub btnClientEdit_Click(sender As Object, e As EventArgs) Handles btnClientEdit.Click
    ' The client key comes from the row that has focus.
    Dim clientguid As Guid = Me.gvClientAccess.GetFocusedRowCellValue(Me.colClientKey)
    Dim editview As Form = Nothing
    editview = New ClientAccessView(clientguid)
    editview.StartPosition = FormStartPosition.CenterParent
    ' The list is reloaded only when the dialog returns OK.
    If editview.ShowDialog() = Windows.Forms.DialogResult.OK Then
      ' Refresh the Report
      Me.presenter.GetUserManualUpdateClientAccess()
    End If
  End Sub

  Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
    Me.presenter.GetUserManualUpdateClientAccess()
  End Sub
End Class
End Namespace
