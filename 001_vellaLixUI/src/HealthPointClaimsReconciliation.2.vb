' Builds the claims reconciliation form: the constructor sets up controls, flyout and grid search,
' passes the form to its presenter, loads the client list and caps both dates at today, and Go
' loads the claims.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.MPPresenter
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class HealthPointClaimsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IHealthPointClaimsReconciliation, IReport

    Dim regKeyHealthFundClaimsReport_Left As String = "Software\symeLin\vellaLix\layouts\HealthPointClaimsReconciliationPresenterReport_Left"
    Dim regKeyHealthFundClaimsReport_Right As String = "Software\symeLin\vellaLix\layouts\HealthPointClaimsReconciliationPresenterReport_Right"

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, because the flyout, grid and date editors used here are
        ' created there.
        InitialiseFlyout()
        Me.Icon = My.Resources.Resources.bpa

        MainForm.GridShowFindPanelAndDisableFilters(gvAppClaimReport)

        presenter = New HealthPointClaimsReconciliationPresenter(Me)
        ClientList = vwClientList.GetUserVisibleClientList(False, False, True, True, False, -1)
        ' Both pickers stop at today, so neither end of the range can be a future date.
        dteFrom.Properties.MaxValue = Today
        dteTo.Properties.MaxValue = Today
    End Sub

    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click
        LoadClaims()
    End Sub

End Class
End Namespace
