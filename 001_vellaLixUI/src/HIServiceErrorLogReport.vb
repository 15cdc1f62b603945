' Shows an error log in a DevExpress grid, with Excel export, print preview and an optional
' auto-filter row. The get-data button wraps the fetch in a wait dialog and hands the form to an
' HIServiceErrorReportPresenter as its IClientReports view. Data comes back through the ReportData
' setter, which binds the first table. The constructor creates a warning flyout that ShowFlyout
' later pops up.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports PelvaRio
Imports DevExpress.XtraEditors


Namespace vellaLix.UI
Public Class HIServiceErrorLogReport

    Implements MPPresenter.IClientReports
    ''' <summary>
    ''' Created by InitialiseFlyout. ShowFlyout dereferences it, so InitialiseFlyout must run first,
    ''' as the constructor ensures.
    ''' </summary>
    Dim _fp As ReportFlyoutWarning


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitialiseFlyout()
        Me.Icon = My.Resources.bpa
    End Sub


    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(grdClients.DefaultView, "HIServiceErrorLogExport", Nothing)

    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        grdClients.ShowPrintPreview()
    End Sub

    Private Sub HIServiceErrorLogReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MainForm.GridShowFindPanelAndDisableFilters(Me.gView)
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub


    Private Sub GetData()
        Try
            ' The dialog is hidden in Finally, so it closes whether the fetch succeeds or throws.
            ' Failures appear as a message box instead of propagating to the caller.
            MainForm.ShowNewWaitDialog("Generating report...")
            Dim serviceErrorLogPresenter As New MPPresenter.HIServiceErrorReportPresenter(Me)
            serviceErrorLogPresenter.GetReportData()

        Catch ex As Exception
            XtraMessageBox.Show($"Error retrieving HI Service error log data.{vbCrLf}{ex.Message}", "HI Service Error Log Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try

    End Sub

    Public Property AddressList As DataSet Implements MPPresenter.IClientReports.AddressList
    Public WriteOnly Property reportdata As System.Data.DataSet Implements MPPresenter.IClientReports.ReportData
        Set(ByVal value As System.Data.DataSet)
            ' Clearing DataMember before swapping the source makes the grid bind the table itself,
            ' not a leftover member name.
            grdClients.DataMember = ""
            ' A Nothing or table-less DataSet empties the grid. Otherwise only Tables(0) is shown
            ' and any further tables are ignored.
            If value Is Nothing OrElse value.Tables.Count = 0 Then
                grdClients.DataSource = Nothing
            Else
                grdClients.DataSource = value.Tables(0)
                ' Columns are refit after each binding so widths suit the new rows.
                Me.gView.BestFitColumns()
            End If

        End Set
    End Property


    Public ReadOnly Property filtervalue As Integer Implements MPPresenter.IClientReports.FilterValue
        Get
            ' If nothing is selected, EditValue is Nothing and CInt gives 0.
            Return CInt(rgrpLastApptDate.EditValue)
        End Get

    End Property

    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        GetData()
    End Sub

    Public ReadOnly Property gView As GridView Implements MPPresenter.IClientReports.gView
        Get
            Return gvAuditLog
        End Get
    End Property

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        gvAuditLog.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        ' Checking shows header filter buttons and the filter panel; unchecking hides the panel
        ' completely.
        If chkFilter.Checked Then
            gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

    Public ReadOnly Property UserID As Integer Implements MPPresenter.IClientReports.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements MPPresenter.IClientReports.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout() Implements MPPresenter.IClientReports.InitialiseFlyout
        _fp = New ReportFlyoutWarning()
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        ' The popup starts hidden until ShowFlyout is called.
        _fp.FlyoutPanel1.HidePopup(True)

    End Sub

End Class
End Namespace
