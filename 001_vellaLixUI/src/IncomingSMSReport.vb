' Shows incoming SMS messages for a chosen date range in a DevExpress grid, with printing, print
' preview and Excel export. The constructor sets up the grid and the client lookup column, then
' creates the presenter with this form as its IIncomingSMSReport view, sets a default date range
' and loads the first list. The presenter can reach the date editors through StartDate and
' EndDate, and it hands data back through the write-only SMSList and ClientList setters. Each
' print or preview builds a new printable link around the grid, so the title always shows the
' dates in the editors at that moment.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid.Views.Grid
Namespace vellaLix.UI

Public Class IncomingSMSReport
    Implements IIncomingSMSReport
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(gvIncomingSMS)

        ' This guard keeps the designer from building a presenter or running a data load when the
        ' form is opened for editing.
        If Not DesignMode Then
            ' Grid cells in the client column hold a ClientGUID, and the lookup shows the matching
            ' ClientFirstLastName. A cell with no value shows the prompt text.
            Me.InitLookUpEdit(repoClientLUE, "ClientFirstLastName", "ClientGUID", "No Client Selected")

            presenter = New IncomingSMSReportPresenter(Me)

            ' The default range is a 30-day window ending today. It is set before the first load
            ' so the range is already in the editors when GetSMSList is called.
            dteFrom.DateTime = DateAdd(DateInterval.Day, -30, Date.Today)
            dteTo.DateTime = Date.Today

            presenter.GetSMSList()

        End If

    End Sub

    ''' <summary>
    ''' Shared setup for a grid lookup column. HideTextEditor means the user can only pick from the
    ''' drop-down and cannot type. An empty nullText falls back to "(Select)".
    ''' </summary>
    Private Sub InitLookUpEdit(ByVal lookUpEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, ByVal displayMember As String, ByVal valueMember As String, ByVal nullText As String)
        lookUpEditor.DisplayMember = displayMember
        lookUpEditor.ValueMember = valueMember
        lookUpEditor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        lookUpEditor.ShowHeader = False
        lookUpEditor.ShowFooter = False
        lookUpEditor.DropDownRows = 7
        lookUpEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        If nullText.Equals(String.Empty) Then
            lookUpEditor.NullText = "(Select)"
        Else
            lookUpEditor.NullText = nullText
        End If
        lookUpEditor.NullValuePromptShowForEmptyValue = True
    End Sub

    ''' <summary>
    ''' The list reloads only when the dates pass validation. Columns are best-fitted after the
    ''' reload so their widths match the new content.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If ValidateInputs() Then
            presenter.GetSMSList()
            gvIncomingSMS.BestFitColumns()
        End If
    End Sub

    ''' <summary>
    ''' The property is private, so only code working through the view interface sees it. It reads
    ''' and writes the 'From' editor directly.
    ''' </summary>
    Private Property StartDate() As Date Implements IIncomingSMSReport.StartDate
        Get
            Return dteFrom.DateTime
        End Get
        Set(ByVal value As Date)
            dteFrom.DateTime = value
        End Set
    End Property

    Private Property EndDate() As Date Implements IIncomingSMSReport.EndDate
        Get
            Return dteTo.DateTime
        End Get
        Set(ByVal value As Date)
            dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' The 'To' date is checked first, then 'From', then their order, and only the first failure is
    ''' reported. An empty editor gives Date's default value, which equals Nothing, so it counts as
    ''' undefined. Equal dates pass, because only To &lt; From is rejected.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        If Me.EndDate = Nothing Or Me.EndDate = Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf Me.StartDate = Nothing Or Me.StartDate = Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf Me.EndDate < Me.StartDate Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    Private Sub TransactionSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        ' Printing and preview both return early when the grid reports that printing is not
        ' available.
        If Not grdIncomingSMS.IsPrintingAvailable Then
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        GetLink().ShowRibbonPreview(LookAndFeel)
    End Sub

    ''' <summary>
    ''' Each call creates a new PrintingSystem and link. The header and footer handlers must be
    ''' attached before CreateDocument runs, because they fire while the document is generated.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim ps As PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem()
        Dim pcl As PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
        pcl.Component = grdIncomingSMS
        ' Subscribe to the CreateReportHeaderArea event in order to add a title

        AddHandler pcl.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler pcl.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        pcl.PaperKind = System.Drawing.Printing.PaperKind.A4
        With pcl.Margins
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With
        ' The page is A4 landscape with 25 units on every margin.
        pcl.Landscape = True
        ' Generate a report.
        pcl.CreateDocument()
        Return pcl
    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not grdIncomingSMS.IsPrintingAvailable Then
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        GetLink().PrintDlg()
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Only the date part of each editor is used, in the current culture's short date format.
        Dim textString As String = "Incoming SMS Report - " & dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        Dim fnt As Font = New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.Font = fnt
        ' The title band spans the full printable width and is 50 units tall, with the text
        ' centred by the string format set above.
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(textString, Color.Black, r, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As System.Object, ByVal e As CreateAreaEventArgs)
        ' Add page numbers to the footer of every page
        Dim pageInfoComponent As PageInfoBrick
        ' With PageInfo.NumberOfTotal, {0} takes the current page number and {1} the total page
        ' count.
        Dim captionPageNumber As String = "Page {0} of {1}"

        ' Specify the font settings.
        e.Graph.Font = e.Graph.DefaultFont

        ' Specify the background color.
        e.Graph.BackColor = Color.Transparent
        ' The rectangle is zero wide, and AutoWidth lets each brick grow to fit its text. Far
        ' alignment puts the page count at the right edge.
        Dim RectF As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)

        ' Output the page number and the total number of pages.
        pageInfoComponent = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, captionPageNumber, Color.Black, RectF, BorderSide.None)
        pageInfoComponent.Alignment = BrickAlignment.Far
        pageInfoComponent.AutoWidth = True

        ' A second brick shares the same rectangle but is aligned Near, so the print date and time
        ' appear at the left edge.
        pageInfoComponent = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, RectF, BorderSide.None)
        pageInfoComponent.Alignment = BrickAlignment.Near
        pageInfoComponent.AutoWidth = True
    End Sub


    ''' <summary>
    ''' Runs when the view has no rows and draws a notice across the empty-rows area in place of a
    ''' blank grid.
    ''' </summary>
    Private Sub gvIncomingSMS_CustomDrawEmptyForeground(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvIncomingSMS.CustomDrawEmptyForeground
        Dim str As String = "No data available for the selected timeframe"
        Dim gvi As GridViewInfo = CType(CType(sender, GridView).GetViewInfo(), GridViewInfo)
        Dim fi As Font = New Font("Tahoma", 8, FontStyle.Regular)
        Dim bounds As Rectangle = gvi.ViewRects.EmptyRows
        e.Graphics.DrawString(str, fi, System.Drawing.Brushes.Black, bounds)
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' The file name is the prefix followed by both dates as eight-digit yyyyMMdd values joined
        ' by underscores. Only the grid's DefaultView is passed for export.
        Dim _fileName As String = "ExpensesMasterReport_" & Format(Me.dteFrom.DateTime, "yyyyMMdd") & "_" & Format(Me.dteTo.DateTime, "yyyyMMdd")
        MainForm.ExportReportToExcel(grdIncomingSMS.DefaultView, _fileName, Nothing)
    End Sub

    ''' <summary>
    ''' Assigning Nothing clears the grid, and any other value binds the grid to the list.
    ''' DataMember is then reset to empty so the grid binds to the list itself and not to a named
    ''' member of it.
    ''' </summary>
    Public WriteOnly Property SMSList() As DevExpress.Xpo.XPDataView Implements vellaLix.MPPresenter.IIncomingSMSReport.SMSList
        Set(ByVal value As DevExpress.Xpo.XPDataView)

            Me._smsList = value

            If Not value Is Nothing Then
                Me.grdIncomingSMS.DataSource = Me._smsList
            Else
                Me.grdIncomingSMS.DataSource = Nothing
            End If

            Me.grdIncomingSMS.DataMember = ""
        End Set
    End Property
    ''' <summary>
    ''' The presenter is created in the constructor only outside design mode, so it stays Nothing in
    ''' the designer.
    ''' </summary>
    Private presenter As IncomingSMSReportPresenter
    Private UpdateRequired As Boolean

    Private Sub LayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade
        UpdateRequired = True
    End Sub

    ''' <summary>
    ''' Holds the list most recently passed in by the presenter.
    ''' </summary>
    Private _smsList As DevExpress.Xpo.XPDataView

    ''' <summary>
    ''' The value is read from the focused row's session ID column. With no focused row or an empty
    ''' cell it is Nothing, and no message is shown.
    ''' </summary>
    Private Sub repoReplyToMesage_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoReplyToMesage.ButtonClick
        ShowOriginalMessage(gvIncomingSMS.GetFocusedRowCellValue(colSMSSessionID))
    End Sub

    Private Sub ShowOriginalMessage(ByVal p1 As Object)
        If Not IsNothing(p1) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Not Implemented")
        End If
    End Sub

    ''' <summary>
    ''' The lookup column uses this collection to turn each cell's ClientGUID into a display name.
    ''' </summary>
    Public WriteOnly Property ClientList() As ICollection(Of vellaLix.Data.UserVisibleClientList) Implements MPPresenter.IIncomingSMSReport.ClientList
        Set(ByVal value As ICollection(Of vellaLix.Data.UserVisibleClientList))
            Me.repoClientLUE.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Checking the box shows the auto-filter row, header filter buttons and the filter panel.
    ''' Unchecking it hides the row and the panel and returns the header buttons to their default
    ''' mode.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        Me.gvIncomingSMS.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            Me.gvIncomingSMS.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            Me.gvIncomingSMS.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            Me.gvIncomingSMS.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            Me.gvIncomingSMS.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub
End Class
End Namespace
