' Binds a contact-details DataTable to a grid whose columns come from the table itself, and offers
' print preview, print and Excel export of it. Preview and print each build a new printable link
' from the grid, A4 landscape, with the report name drawn as a centred header. Excel export hands
' the grid view to MainForm. The report name is fixed in the constructor and serves as both the
' printed header and the export name.
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' The clients' contact details chosen on ContactDetailExportForm, in a grid to print or export.
''' </summary>
Public Class ContactDetailsExportGrid

    Private ReadOnly _reportName As String

    Public Sub New(ContactDetailList As DataTable)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _reportName = "Contact Details Export"
        grdContactDetails.DataSource = ContactDetailList
        ' PopulateColumns makes one column per DataTable column, so the grid shows whatever
        ' columns the caller's table holds; it must come after the DataSource is set.
        gvContactDetails.PopulateColumns()
        MainForm.GridShowFindPanelAndDisableFilters(gvContactDetails)
        gvContactDetails.BestFitColumns()
    End Sub

    Private Function GetLink() As PrintableComponentLink
        ' A new link is made on every call, so the header handler added below belongs to that link
        ' alone and handlers never pile up on a shared one.
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdContactDetails
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.Landscape = True
        link.CreateDocument()
        Return link
    End Function

    ''' <summary>
    ''' Draws the report name centred across the full printable width, in a band 50 units high at
    ''' the top of the report.
    ''' </summary>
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
        MainForm.ExportReportToExcel(gvContactDetails, _reportName, Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
