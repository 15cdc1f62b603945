' Lists quotes for a chosen date range in a grid and acts as the IQuotes view for QuotesPresenter,
' which is built with this form on Load. The Load button checks the dates, then asks the presenter
' to fill the list, and the result arrives through the QuoteList setter, which binds it to the
' grid. Rows can open the invoice form for the focused quote, and the grid can be exported to
' xlsx, previewed or printed. The grid layout is read from the registry on Load and written back
' on close, unless a layout upgrade has deleted the stored key.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.Licensing
Imports vellaLix.Data
Imports System.Drawing
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Namespace vellaLix.UI
Public Class QuoteReport

    Implements IQuotes

    ''' <summary>
    ''' Restoring, saving and deleting the layout all use this one key, so changing it orphans any
    ''' layout saved under the old path.
    ''' </summary>
    Const regLayoutLocation As String = "Software\symeLin\vellaLix\layouts\QuoteReport\gvQuotes"
    ''' <summary>
    ''' Warning flyout, created in the constructor so ShowFlyout works before Load runs.
    ''' </summary>
    Dim _fp As ReportFlyoutWarning

    Dim presenter As QuotesPresenter
    ''' <summary>
    ''' Set once the stored layout is deleted, so FormClosing does not write the old layout straight
    ''' back.
    ''' </summary>
    Dim reset As Boolean = False

    Public Sub New()
        InitializeComponent()
        Me.InitialiseFlyout()
    End Sub

#Region "Load form and Fill Grid"
    Private Sub QuoteSummary_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.BPA

        ' The presenter exists only from here on, so LoadData cannot run before the form has
        ' loaded.
        presenter = New QuotesPresenter(Me)
        ' If today is the 10th, From becomes the 3rd and To stays the 10th.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)  'One week prior
        dteTo.DateTime = Date.Today

        ' Forces the grid to build its view first, so the registry layout has columns to apply to.
        Me.grdQuotes.ForceInitialize()
        Me.gvQuotes.RestoreLayoutFromRegistry(regLayoutLocation)

        MainForm.GridShowFindPanelAndDisableFilters(Me.grdQuotes)

    End Sub
    Private Sub LoadData()
        If ValidateInputs() Then
            Dim cr As Cursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                MainForm.ShowNewWaitDialog("Generating report...")
                ' The Finally closes the wait dialog and restores the cursor even if the fill
                ' throws.
                presenter.FillQuoteList()
            Finally
                MainForm.HideNewWaitDialog()
                Cursor.Current = cr
            End Try
        End If
    End Sub
    Public Property FromDate() As String Implements vellaLix.MPPresenter.IQuotes.FromDate
        Get
            ' Returns only the date part as text, so any time held by the picker is dropped on
            ' read.
            Return Format(dteFrom.DateTime, "yyyy-MM-dd")
        End Get
        Set(ByVal Value As String)
            ' The string is assigned to a DateTime through VB's implicit conversion, so it must be
            ' a parseable date.
            dteFrom.DateTime = Value

        End Set
    End Property

    Public Property ToDate() As String Implements vellaLix.MPPresenter.IQuotes.ToDate
        Get
            Return Format(dteTo.DateTime, "yyyy-MM-dd")
        End Get
        Set(ByVal Value As String)
            ' Adding 86399 seconds moves a midnight value to 23:59:59 of the same day, so the
            ' whole last day is inside the range.
            dteTo.DateTime = DateAdd(DateInterval.Second, 86399, CDate(Value))
        End Set
    End Property

    Public Property QuoteList() As System.Data.DataSet Implements vellaLix.MPPresenter.IQuotes.QuoteList
        Get
            Return grdQuotes.DataSource
        End Get
        Set(ByVal value As System.Data.DataSet)
            grdQuotes.DataSource = value
            ' A null DataSet, or one with no tables, leaves DataMember as it was.
            If Not value Is Nothing Then
                If value.Tables.Count > 0 Then
                    grdQuotes.DataMember = value.Tables(0).TableName
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both dates come back as date-only strings, so From and To on the same day compare equal and
    ''' pass.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        If String.IsNullOrEmpty(ToDate) Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        If String.IsNullOrEmpty(FromDate) Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        If CDate(ToDate) < CDate(FromDate) Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub btnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnLoad.Click
        LoadData()
    End Sub

    Private Sub rbTransactionDate_EditValueChanged(sender As System.Object, e As System.EventArgs)
        ' Clearing the list first means a failed validation leaves an empty grid rather than rows
        ' from the previous range.
        QuoteList = Nothing
        grdQuotes.ShowOnlyPredefinedDetails = True
        LoadData()
    End Sub
#End Region

    Private Sub chkAutoFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoFilter.CheckedChanged
        gvQuotes.OptionsView.ShowAutoFilterRow = chkAutoFilter.Checked
    End Sub

    ''' <summary>
    ''' Raised when the restored layout's version differs from the grid's. Any error from the
    ''' delete, such as a missing key, is ignored and the message is not shown.
    ''' </summary>
    Private Sub gvQuotes_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvQuotes.LayoutUpgrade
        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(regLayoutLocation)
            reset = True
            XtraMessageBox.Show("Close & re-open the Report to complete restoration of the Default settings", "Reset Default Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gvQuotes_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvQuotes.RowStyle
        ' Negative handles belong to group and special rows, so only data rows are styled.
        If (e.RowHandle >= 0) Then

            ' The focused data row is drawn in a bold copy of its current font.
            If e.RowHandle = gvQuotes.FocusedRowHandle Then
                Dim font = e.Appearance.Font
                Dim myFont As System.Drawing.Font = New System.Drawing.Font(font, FontStyle.Bold)
                e.Appearance.Font = myFont

            End If
        End If
    End Sub

    Private Sub gvQuotes_CustomRowCellEdit(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvQuotes.CustomRowCellEdit
        If e.Column.ColumnEdit IsNot Nothing Then
            ' Quotes with a non-empty BookedDate get the disabled button. DBNull converts to an
            ' empty string, so quotes without a booking keep the active button.
            If e.Column.ColumnEdit.Equals(btnLink) Then
                If gvQuotes.GetRowCellValue(e.RowHandle, "BookedDate") IsNot Nothing Then
                    If gvQuotes.GetRowCellValue(e.RowHandle, "BookedDate").ToString <> "" Then
                        e.RepositoryItem = btnLinkDisabled
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub glnkTransactionID_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles glnkTransactionID.OpenLink
        ' Both GUIDs come from the focused row, so the row that was clicked must also be the
        ' focused one.
        Dim ClientGUID As Guid = gvQuotes.GetFocusedDataRow.Item("ClientGUID")
        Dim Reference As Guid = gvQuotes.GetFocusedDataRow.Item("GLGUID")

        ' My.Forms returns the default instance, so repeated clicks reuse one invoice form instead
        ' of opening new ones.
        Dim f As InvoiceMasterForm = My.Forms.InvoiceMasterForm
        f.MdiParent = MainForm
        f.Show()
        f.LoadGLRecord(ClientGUID, Reference, TransactionType.InvoiceQuote)
        f.Activate()

    End Sub

    Private Sub btnLink_Click(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnLink.ButtonClick
        Dim ClientGUID As Guid = gvQuotes.GetFocusedDataRow.Item("ClientGUID")
        Dim Reference As Guid = gvQuotes.GetFocusedDataRow.Item("GLGUID")

        Dim f As InvoiceMasterForm = My.Forms.InvoiceMasterForm
        f.MdiParent = MainForm
        f.Show()
        f.LoadGLRecord(ClientGUID, Reference, TransactionType.InvoiceQuote)
        f.Activate()
        ' Unlike the transaction link, the button also starts linking the loaded quote to a
        ' booking.
        f.LinkToBooking()
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        ' The name is built from both pickers, as Quotes_yyyyMMdd_yyyyMMdd.
        Dim suggestedFileName = "Quotes_" &
                                Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd")

        Dim xlsxOptions As New XlsxExportOptionsEx()
        xlsxOptions.TextExportMode = TextExportMode.Text
        xlsxOptions.ExportType = DevExpress.Export.ExportType.WYSIWYG
        grdQuotes.MainView = gvQuotes
        ' Needs a loaded list, because QuoteList is Nothing until the presenter has filled it.
        grdQuotes.DataMember = QuoteList.Tables(0).TableName
        xlsxOptions.SheetName = "All Quotes"

        MainForm.ExportReportToExcel(gvQuotes, suggestedFileName, xlsxOptions)

    End Sub
    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        If grdQuotes.IsPrintingAvailable Then
            Dim link As PrintableComponentLink = GetLink()
            If Not IsNothing(link) Then
                link.ShowRibbonPreview(Me.LookAndFeel)
            End If
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Function GetLink() As PrintableComponentLink
        ' A new PrintingSystem per call keeps each preview or print separate from earlier ones.
        Dim printing As PrintingSystem = New PrintingSystem()
        Dim link As PrintableComponentLink = New PrintableComponentLink(printing)
        link.Component = grdQuotes

        Return link

    End Function

#Region "PreviewReport"
    Private Sub CreateDocument(ByVal link As PrintableComponentLink)
        ' Handlers are attached before CreateDocument, because the header and footer areas are
        ' drawn while the document is built.
        AddHandler link.CreateReportHeaderArea, New CreateAreaEventHandler(AddressOf PrintableComponentLink1_CreateReportHeaderArea)
        AddHandler link.CreateMarginalFooterArea, New CreateAreaEventHandler(AddressOf PrintableComponentLink1_CreateMarginalFooterArea)
        ' Specify the paper size.
        link.PaperKind = PaperKind.A4

        ' Narrow the margins.
        Dim m As Margins = link.Margins
        m.Left = 25
        m.Right = 25
        m.Top = 25
        m.Bottom = 25

        ' Landscape A4 with narrow margins leaves more width for the grid's columns.
        link.Landscape = True

        link.CreateDocument()

    End Sub
#End Region

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        If grdQuotes.IsPrintingAvailable Then
            Dim link As PrintableComponentLink = GetLink()
            If Not IsNothing(link) Then
                link.PrintDlg()
            End If

        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

#Region "Report Header & Footer"
    ' Customize the report header.
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim ReportHeaderString As String = "Quote Report - "
        ' Gives "Quote Report - from - to", with both dates in the current culture's short format.
        ReportHeaderString = ReportHeaderString & CDate(dteFrom.DateTime).Date.ToShortDateString & " - " & CDate(dteTo.DateTime).Date.ToShortDateString

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        ' A band 50 units high spanning the printable page width, with the title centred in it.
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(ReportHeaderString, Color.Black, r, BorderSide.None)
    End Sub

    ' Customize the footer and place a page information string 
    ' in the bottom marginal area.
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Specify the string to be printed (with two fields where page numbers are inserted).
        Dim pageInfo As String = "Page {0} of {1}"

        ' Use the PageInfo field to insert a page number, 
        ' the String datatype to specify a string's format, and
        ' the Alignment property to align the page information string
        ' to the center of the print page. 
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' Calculate the footer area rectangle.
        Dim rec As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        ' The zero width is widened by AutoWidth, and Far alignment places "Page n of m" at the
        ' right edge.
        Dim pageInfoBrick1 As PageInfoBrick = e.Graph.DrawPageInfo( _
           DevExpress.XtraPrinting.PageInfo.NumberOfTotal, pageInfo, Color.Black, rec, BorderSide.None)
        pageInfoBrick1.Alignment = BrickAlignment.Far
        pageInfoBrick1.AutoWidth = True

        ' The print date and time go on the left of the same footer line, with no format string.
        Dim pageInfoBrick2 As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, _
           "", Color.Black, rec, BorderSide.None)
        pageInfoBrick2.Alignment = BrickAlignment.Near
        pageInfoBrick2.AutoWidth = True
    End Sub
#End Region

    Private Sub TransactionReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Skipped after a reset so that the next open starts from the default layout.
        If reset = False Then
            Me.gvQuotes.SaveLayoutToRegistry(regLayoutLocation)
        End If
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Public ReadOnly Property UserID() As Integer Implements vellaLix.MPPresenter.IQuotes.UserID
        Get
            ' The current user's ID is exposed to the presenter through IQuotes.
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements IPresenterView.ShowFlyout
        ' Shows the flyout that InitialiseFlyout created and hid.
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout() Implements IPresenterView.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        ' The panel is anchored to the layout control, so the popup appears over the form's main
        ' area.
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(_fp)
        ' Starts hidden and stays hidden until ShowFlyout is called.
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

End Class
End Namespace
