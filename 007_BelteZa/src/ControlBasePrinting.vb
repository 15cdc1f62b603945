Imports DevExpress.XtraPrinting

''' <summary>
''' Builds a print preview of a layout control, with a centred header and a footer showing the date,
''' time and page count.
''' </summary>
Public Class ControlBasePrinting
    Dim _appointmentDate As DateTime
    ''' <summary>
    ''' Defaults to A4 in landscape until the properties are changed.
    ''' </summary>
    Dim _cPBPaperKind As Printing.PaperKind = Printing.PaperKind.A4
    Dim _cPBLayoutControl As DevExpress.XtraLayout.LayoutControl
    Dim _cPBMargins As Printing.Margins
    Dim _cPBOrientation As Orientation

    Dim pcl As PrintableComponentLink
    Dim _cPBLandscape As Boolean = True ' initial value but can be over-ridden
    Dim _printHeader As String

    Public Sub New(lc As DevExpress.XtraLayout.LayoutControl)

        Me.CPBLayoutControl = lc

    End Sub

    Public Property CPBPaperKind As Printing.PaperKind
        Get
            Return _cPBPaperKind
        End Get

        Set(value As Printing.PaperKind)
            _cPBPaperKind = value
        End Set
    End Property

    Public Property CPBLayoutControl As DevExpress.XtraLayout.LayoutControl
        Get
            Return _cPBLayoutControl
        End Get

        Set(value As DevExpress.XtraLayout.LayoutControl)
            _cPBLayoutControl = value
        End Set
    End Property

    Public Property CPBMargins As Printing.Margins
        Get
            Return _cPBMargins
        End Get

        Set(value As Printing.Margins)
            _cPBMargins = value
        End Set
    End Property

    Public Property CPBOrientation As Orientation
        Get
            Return _cPBOrientation
        End Get

        Set(value As Orientation)
            _cPBOrientation = value
        End Set
    End Property

    ''' <summary>
    ''' Each preview builds a new printing system and link, so property changes made since the last
    ''' preview take effect.
    ''' </summary>
    Public Sub PrintPreview()
        GetLink()
        pcl.ShowPreviewDialog()
    End Sub

    Public Property CPBLandscape As Boolean
        Get
            Return _cPBLandscape
        End Get

        Set(value As Boolean)
            _cPBLandscape = value
        End Set
    End Property

    ''' <summary>
    ''' The handlers and page settings must be in place before CreateDocument. That call builds the
    ''' pages and raises the header and footer events.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim PS As New PrintingSystem
        pcl = New PrintableComponentLink(PS)
        pcl.Component = Me.CPBLayoutControl
        AddHandler CType(pcl, LinkBase).CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler CType(pcl, LinkBase).CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        pcl.PaperKind = Me.CPBPaperKind
        ' All four sides are set to 25 on every call.
        With pcl.Margins
            'Change the existing margin from default values to new ones .
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With
        pcl.Landscape = Me.CPBLandscape
        pcl.CreateDocument()
        Return pcl

    End Function

    Public Property PrintHeader As String
        Get
            Return _printHeader
        End Get

        Set(value As String)
            _printHeader = value
        End Set
    End Property

    ''' <summary>
    ''' PrintHeader is read while the document is being built, not when the link is created. The
    ''' header band spans the full printable width and is 50 high.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        'Create the text for the report header  
        Dim rhText As String = PrintHeader

        ' Specify the text format within the report header  
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)

        ' Specify the font within the report header  
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)

        ' Specify the location and size of the report header  
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)

        ' Draw a string within the report header  
        e.Graph.DrawString(rhText, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' A zero-width rectangle together with AutoWidth lets each brick size itself to its text. The
    ''' page text comes out like "Page 2 of 5" on the right, with the date and time on the left.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs)
        'Create the text for the page footer  
        Dim pfText As String = "Page {0} of {1}"

        ' Specify the font and background color within the page footer  
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' Specify the location and height of the page footer  
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)

        ' Draw the page number using the PageInfo formatting options  
        Dim pi As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, pfText, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

        ' Align the page number to the right side  
        pi.Alignment = BrickAlignment.Far
        pi.AutoWidth = True

        ' Draw time within the marginal page footer  
        pi = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

        ' Align time to the left of the marginal page footer  
        pi.Alignment = BrickAlignment.Near
        pi.AutoWidth = True

    End Sub
End Class
