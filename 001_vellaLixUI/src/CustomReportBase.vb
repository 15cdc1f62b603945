Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' Shows the rows of a custom report (a ReportDefinition's SQL, its {startdate}, {enddate},
''' {divgp} and {userids} values already put in by MainForm) in a grid to print or export.
''' </summary>
Public Class CustomReportBase

    Private ReadOnly _reportName As String

    Public Sub New(ReportName As String, ReportData As DataTable)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _reportName = ReportName
        Me.Text = ReportName
        Me.Tag = "REPORT"
        gvReport.ViewCaption = ReportName
        grdReport.DataSource = ReportData
        gvReport.PopulateColumns()
        MainForm.GridShowFindPanelAndDisableFilters(gvReport)
        gvReport.BestFitColumns()
    End Sub

    Private Function GetLink() As PrintableComponentLink
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdReport
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.Landscape = True
        link.CreateDocument()
        Return link
    End Function

    Private Sub Link_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.DrawString(_reportName, Color.Black, New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50), DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        GetLink.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GetLink.PrintDlg()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(gvReport, _reportName, Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
