' Shows the HI Service audit log in a grid and lets the user filter, print or export it to Excel.
' Clicking the get-data button runs GetData, which builds a report presenter around this form and
' asks it for data. The presenter talks back through the report interfaces: it can read
' filtervalue from the radio group and write results into reportdata, which binds the first table
' to the grid. The grid view is exposed as gView so shared MainForm helpers can adjust it.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports vellaLix.Repositories
Imports vellaLix.UI.Presenters

Namespace vellaLix.UI
Public Class HIServiceAuditLogReport
    Implements MPPresenter.IClientReports, MPPresenter.IReport

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Icon = My.Resources.bpa

    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        ' Exports the grid's current view, so any active find or filter settings carry into the
        ' file.
        MainForm.ExportReportToExcel(grdClients.DefaultView, "HIServiceAuditLogExport", Nothing)

    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        grdClients.ShowPrintPreview()

    End Sub


    Private Sub HIServiceAuditLogReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts with the find panel and filtering disabled; chkFilter turns the filter row and
        ' header buttons back on.
        MainForm.GridShowFindPanelAndDisableFilters(gView)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub


    Private Sub GetData()
        Try
            MainForm.ShowNewWaitDialog("Generating report...")

            ' The presenter gets this form as its view and delivers results through reportdata
            ' during GetReportData.
            Dim p As New vellaLix.MPPresenter.HIServiceAuditReportPresenter(Me)
            p.GetReportData()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Error retrieving HI Service audit log data." + vbCrLf + ex.Message, "HI Service Audit Log Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' In Finally so the wait dialog closes even when retrieval throws and the message box
            ' is shown.
            MainForm.HideNewWaitDialog()

        End Try


    End Sub

    Public Property AddressList As DataSet Implements MPPresenter.IClientReports.AddressList
    Public WriteOnly Property reportdata As DataSet Implements MPPresenter.IClientReports.ReportData
        Set(value As DataSet)

            ' Clears any data member so the grid binds straight to the table assigned below.
            grdClients.DataMember = ""

            ' A null DataSet or one with no tables both leave the grid unbound instead of failing.
            If Not value Is Nothing Then
                If value.Tables.Count > 0 Then

                    grdClients.DataSource = value.Tables(0)

                    ' Resizes columns to fit the newly bound rows.
                    gView.BestFitColumns()
                Else
                    grdClients.DataSource = Nothing

                End If
            Else
                grdClients.DataSource = Nothing


            End If

        End Set
    End Property

    ReadOnly Property filtervalue As Integer Implements MPPresenter.IClientReports.FilterValue
        Get

            ' EditValue is an Object, so it is converted implicitly to Integer here.
            Return rgrpLastApptDate.EditValue

        End Get
    End Property



    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        GetData()

    End Sub

    Public ReadOnly Property gView As DevExpress.XtraGrid.Views.Grid.GridView Implements MPPresenter.IClientReports.gView
        Get
            Return gvAuditLog
        End Get
    End Property

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' The auto filter row, header filter buttons and filter panel are switched together so
        ' they stay consistent.
        Me.gvAuditLog.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked = True Then
            Me.gvAuditLog.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            Me.gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default

        Else
            Me.gvAuditLog.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            Me.gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If

    End Sub

    Public Sub InitialiseFlyout() Implements MPPresenter.IReport.InitialiseFlyout

    End Sub

    Public Sub ShowFlyout() Implements MPPresenter.IReport.ShowFlyout

    End Sub

    Public ReadOnly Property UserID As Integer Implements MPPresenter.IReport.UserID
        Get

            Return Nothing

        End Get
    End Property

End Class
End Namespace
