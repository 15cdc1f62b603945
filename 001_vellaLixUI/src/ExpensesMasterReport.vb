Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' The master list of the practice's expense categories (capital or not), to print or export.
''' The data layer keeps no expense entries, only their categories.
''' </summary>
Public Class ExpensesMasterReport

    Private ReadOnly _uow As New UnitOfWork(XpoDefault.DataLayer)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Loaded here, so that MainForm reports a failure to read them.
        grdExpenses.DataSource = New XPCollection(Of Data.CategoryExpenses)(_uow, Nothing, New SortProperty("CategoryExpense", DevExpress.Xpo.DB.SortingDirection.Ascending))
        MainForm.GridShowFindPanelAndDisableFilters(gvExpenses)
        gvExpenses.OptionsView.ShowFooter = True
        colCategoryExpense.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        colCategoryExpense.SummaryItem.DisplayFormat = "{0:n0} categories"
        gvExpenses.BestFitColumns()
    End Sub

    Private Function GetLink() As PrintableComponentLink
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdExpenses
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.CreateDocument()
        Return link
    End Function

    Private Sub Link_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.DrawString(Me.Text, Color.Black, New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50), DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        GetLink.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GetLink.PrintDlg()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(gvExpenses, "ExpensesMasterReport_" & Format(Today, "yyyyMMdd"), Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ExpensesMasterReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _uow.Dispose()
    End Sub

End Class
End Namespace
