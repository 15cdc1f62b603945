' Builds a landscape A4 printable document around a given component. It has a centred bold header
' taken from the supplied text, and a footer with the print date and time at the left and
' page-of-total at the right. The constructor does all the setup and then creates the document, so
' the area handlers must be attached before CreateDocument runs.
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' This is a revised version of the PrintableComponentLink class - it attempts to fix the crashing issue due to printing system compatibility with Windows 8.1
''' </summary>
''' <remarks></remarks>
Public Class PrintableComponentLinkBP
    Inherits PrintableComponentLink


    Public Sub New(LinkComponent As IPrintable, reportHeader As String)
        MyBase.New()

        RtfReportHeader = reportHeader

        Me.PrintingSystem = New PrintingSystem()

        ' Assign a report component. 
        Me.Component = LinkComponent

        AddHandler Me.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler Me.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        Me.PaperKind = System.Drawing.Printing.PaperKind.A4

        ' Margins are measured in hundredths of an inch, so 25 on each side is a quarter inch.
        Dim newMargins As System.Drawing.Printing.Margins = Me.Margins 'The margin sides
        newMargins.Left = 25
        newMargins.Right = 25
        newMargins.Top = 25
        newMargins.Bottom = 25

        Me.Landscape = True
        Me.CreateDocument()
    End Sub
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        ' The header text fills a band 50 units high across the full printable width.
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(RtfReportHeader, Color.Black, r, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim text As String = "Page {0} of {1}"
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        ' The zero width together with AutoWidth lets each brick size itself to its text; Far and
        ' Near then push the two bricks to opposite ends of the footer.
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pi1 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, text, Color.Black, r, BorderSide.None)
        pi1.Alignment = BrickAlignment.Far
        pi1.AutoWidth = True
        Dim pi2 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, BorderSide.None)
        pi2.Alignment = BrickAlignment.Near
        pi2.AutoWidth = True
    End Sub


End Class
End Namespace
