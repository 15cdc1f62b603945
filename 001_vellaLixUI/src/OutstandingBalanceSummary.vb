' Shows a per-client outstanding balance report in a DevExpress grid, with print, print preview,
' Excel export and a jump to a client's invoice record. The form is the view for
' OutstandingBalanceSummaryPresenter. The constructor builds the warning flyout first, then
' creates the presenter and passes it this form. Report rows reach the grid through the write-only
' OutstandingBalance property when the Load button is pressed. ClientList fills a lookup editor
' that OutstandingBalance attaches to the client GUID column, so that column shows client names
' rather than raw GUIDs.
#Region " Imports "

Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.Data
Imports MPGCal
Imports MPXero
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks


#End Region

Namespace vellaLix.UI
Public Class OutstandingBalanceSummary
    Implements IOutstandingBalanceSummary


#Region " Private Area "

    ''' <summary>
    ''' Warning flyout created by InitialiseFlyout and shown by ShowFlyout, so ShowFlyout depends on
    ''' InitialiseFlyout having run first.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

#End Region


#Region " Constructors "
    Private ReadOnly presenter As OutstandingBalanceSummaryPresenter

    Public Sub New()
        InitializeComponent()
        ' Runs before the presenter is constructed, so the flyout already exists when the
        ' presenter first receives this view.
        InitialiseFlyout()
        MainForm.GridShowFindPanelAndDisableFilters(Me.gvOutstandingBalanceMonthly)
        Me.presenter = New OutstandingBalanceSummaryPresenter(Me)

    End Sub
#End Region

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        If Me.grdOustandingBalanceReport.IsPrintingAvailable Then
            GetLink().ShowRibbonPreview(LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Builds a landscape A4 document from the grid, with a centred title header and a page and
    ''' date footer. The go-to-client button column is left out of the rendered output and then put
    ''' back for the on-screen grid.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim ps As PrintingSystem = New PrintingSystem()
        ' Hiding a grid column drops its visible position, so the position is saved here and
        ' restored once CreateDocument has rendered without the column.
        Dim dataColumnIndex As Integer = colGoToClient1.VisibleIndex
        colGoToClient1.Visible = False
        Dim link1 As PrintableComponentLink = New PrintableComponentLink(ps)
        link1.Component = grdOustandingBalanceReport
        AddHandler link1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link1.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        link1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Dim margins As System.Drawing.Printing.Margins = link1.Margins
        margins.Left = 25
        margins.Right = 25
        margins.Top = 25
        margins.Bottom = 30
        link1.Landscape = True
        link1.CreateDocument()
        colGoToClient1.Visible = True
        colGoToClient1.VisibleIndex = dataColumnIndex
        Return link1
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Me.grdOustandingBalanceReport.IsPrintingAvailable Then
            ' The Using block disposes the link once the print dialog has closed.
            Using link1 As PrintableComponentLink = GetLink()
                link1.PrintDlg()
            End Using
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

#Region " Printing "

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.DrawString("Outstanding Balance Report ", Color.Black, New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50), BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' The rectangle has zero width and AutoWidth is set on each brick, so each brick sizes
        ' itself to its text. Far alignment puts "Page x of y" on the right and Near alignment
        ' puts the date on the left of the same footer line.
        Dim rect As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick1 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, "Page {0} of {1}", Color.Black, rect, BorderSide.None)
        pageInfoBrick1.Alignment = BrickAlignment.Far
        pageInfoBrick1.AutoWidth = True

        Dim pageInfoBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, rect, BorderSide.None)
        pageInfoBrick.Alignment = BrickAlignment.Near
        pageInfoBrick.AutoWidth = True
    End Sub

#End Region

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(CType(grdOustandingBalanceReport.DefaultView, GridView), "OutstandingBalance", Nothing)
    End Sub


#Region " Public Area "
    ''' <summary>
    ''' Binds the client lookup editor with ClientGUID as its key. The name column shown comes from
    ''' the ClientNameLastFirst setting. For example, when it is True, ClientLastFirstName is
    ''' displayed and the first-last column is hidden.
    ''' </summary>
    Public WriteOnly Property ClientList As ICollection(Of UserVisibleClientList) Implements MPPresenter.IOutstandingBalanceSummary.ClientList
        Set(value As ICollection(Of UserVisibleClientList))
            colClientGUID1.FieldName = "ClientGUID"

            With Me.ddClientList
                .BeginUpdate()
                .DataSource = value
                .ValueMember = Client.Fields.ClientGUID.PropertyName

                If My.MyApplication.MPS.ClientNameLastFirst = True Then
                    .Columns("ClientFirstLastName").Visible = False
                    .Columns("ClientLastFirstName").Visible = True
                    .DisplayMember = "ClientLastFirstName"
                Else
                    .Columns("ClientFirstLastName").Visible = True
                    .Columns("ClientLastFirstName").Visible = False
                    .DisplayMember = "ClientFirstLastName"
                End If
                .EndUpdate()
            End With
        End Set
    End Property

    Public WriteOnly Property OutstandingBalance As ICollection(Of vwOutstandingBalance) Implements IOutstandingBalanceSummary.OutstandingBalance
        Set(value As ICollection(Of vwOutstandingBalance))
            With Me.grdOustandingBalanceReport
                .BeginUpdate()
                .DataSource = value
                .DataMember = System.String.Empty
                .EndUpdate()
                ' Makes each GUID cell show the matching client name from ddClientList. This only
                ' works if ClientList has already been set.
                colClientGUID1.ColumnEdit = ddClientList
                .RefreshDataSource()
                .Refresh()
            End With
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Any error raised while loading is reported in a message box. Finally hides the wait dialog
    ''' even when an exception skips the hide call inside GetOutstandingBalanceList.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Try
            GetOutstandingBalanceList()
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error retrieving report data.{0}{1}", vbCrLf, ex.Message), "Outstanding Balance Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    Private Sub GetOutstandingBalanceList()
        MainForm.ShowNewWaitDialog("Generating report...")
        CalteBex.Config.getDBCommand()
        ' Assigning the property runs its setter, which rebinds the grid. BestFitColumns comes
        ' after that so the column widths fit the newly loaded rows.
        OutstandingBalance = presenter.GetOutstandingBalance
        gvOutstandingBalanceMonthly.BestFitColumns()
        MainForm.HideNewWaitDialog()
    End Sub

    Private Sub btnGoToClient_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnGoToClient.ButtonClick
        ' The invoice form is looked up and asked to load a record only when GetInvoiceView
        ' returns True. The record is the client GUID of the focused grid row.
        If (DirectCast(Application.OpenForms("MainForm"), MainForm).GetInvoiceView()) Then
            Dim form As InvoiceMasterForm = DirectCast(Application.OpenForms("InvoiceMasterForm"), InvoiceMasterForm)
            form.LoadGLRecord(CType(Me.gvOutstandingBalanceMonthly.GetFocusedRowCellValue(Me.colClientGUID1), Guid))
        End If
    End Sub


    ''' <summary>
    ''' The filter checkbox switches three settings together: the auto filter row, the header filter
    ''' buttons and the filter panel. When it is unchecked, the filter panel is never shown.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        gvOutstandingBalanceMonthly.OptionsView.ShowAutoFilterRow = Me.chkFilter.Checked
        If Me.chkFilter.Checked Then
            gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvOutstandingBalanceMonthly.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default
        Else
            gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvOutstandingBalanceMonthly.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

    Public ReadOnly Property UserID As Integer Implements IOutstandingBalanceSummary.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property


    Public Sub ShowFlyout() Implements IOutstandingBalanceSummary.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    ''' <summary>
    ''' Creates the flyout and anchors it to the layout control. It is hidden at once, so the form
    ''' opens without the warning showing until ShowFlyout is called.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IOutstandingBalanceSummary.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

End Class
End Namespace
