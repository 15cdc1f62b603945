' Shows client statistics for a chosen field and time period as a grid and a pie chart, with Excel
' export and a printable chart preview. Clicking Get Data creates a ClientStatsPresenter with this
' form as its IClientStats view; the form exposes the selected field (filtertype) and period
' (filtervalue) and takes the result through the reportdata setter. That setter binds the first
' table to both the grid and the SeriesFull series. Chart hot-tracking and selection depend on
' whether SeriesFull is visible. The Include Other and Show Legend choices are read from the
' shared settings at construction and written back only by the Close button.
#Region " Imports "

Imports vellaLix.Helper
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Namespace vellaLix.UI

    Public Class ClientStats
        Implements IClientStats
        Implements IReport

#Region " Constructors "

        ''' <summary>
        ''' The flyout is created after InitializeComponent because it attaches to LayoutControl1.
        ''' Restoring chkShowLegend raises its CheckedChanged handler only when the stored value
        ''' differs from the designer state, so the legend visibility is applied then too.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
            InitialiseFlyout()
            Me.Icon = My.Resources.bpa

            chkIncludeOther.Checked = My.MyApplication.MPS.IncludeOtherInTopN
            chkShowLegend.Checked = My.MyApplication.MPS.ShowLegendInStatsCharts
        End Sub

#End Region

#Region " Export to Excel "

        Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
            ' The file name includes the displayed filter text, so a filter showing Region gives
            ' ClientDataExport_Region.
            MainForm.ExportReportToExcel(GridControl1.DefaultView, String.Format("ClientDataExport_{0}", cboFilter.Text), Nothing)
        End Sub

        Private Sub ClientExportExtended_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            MainForm.GridShowFindPanelAndDisableFilters(GridView1)
        End Sub

#End Region

        ' Close button is renamed "Cancel", but it's actually the standard Close button.
        Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
            ' Only this handler stores the two checkbox settings; closing the form any other way
            ' leaves the stored values unchanged.
            My.MyApplication.MPS.IncludeOtherInTopN = chkIncludeOther.Checked
            My.MyApplication.MPS.ShowLegendInStatsCharts = chkShowLegend.Checked
            Me.Close()
        End Sub

        Private Sub GetSeriesFullChart()
            ' With no filter field chosen nothing happens: there is no wait dialog, no presenter
            ' and no message.
            If cboFilter.Text <> String.Empty Then
                MainForm.ShowNewWaitDialog("Generating report...")

                ' Any exception from the presenter is reported in a message box, and the Finally
                ' block ensures the wait dialog is hidden even on failure.
                Try
                    Dim presenter As New ClientStatsPresenter(Me)
                    presenter.GetReportData()
                Catch ex As Exception
                    XtraMessageBox.Show(String.Format("Error retrieving Clients Statistics data.{0}{1}", vbNewLine, ex.Message), "Client Statistics Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    MainForm.HideNewWaitDialog()
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Clearing the columns first lets the grid build fresh columns for the new table. A
        ''' Nothing value empties the grid and chart and exits before the series is configured, so
        ''' the previous top-N and label settings stay as they were.
        ''' </summary>
        Public WriteOnly Property reportdata() As DataSet Implements IClientStats.reportdata
            Set(value As DataSet)
                GridView1.Columns.Clear()

                If value Is Nothing Then
                    GridControl1.DataSource = Nothing
                    ChartControl1.DataSource = Nothing

                    XtraMessageBox.Show("No data available for the selected field and time period", "No data available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Property
                End If

                ' Populate grid...
                GridControl1.DataMember = ""
                ' Only the first table of the DataSet is shown; any further tables are ignored.
                GridControl1.DataSource = value.Tables(0)

                ' Display Summary Chart (only chart is the summary chart)...

                SeriesFull.ArgumentDataMember = ""

                ChartControl1.DataSource = value.Tables(0)

                With SeriesFull
                    .ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                    ' The bound table must contain a column named exactly as the filter's display
                    ' text for the slice labels, and a Quantity column for the slice sizes.
                    .ArgumentDataMember = cboFilter.Text
                    .ValueScaleType = DevExpress.XtraCharts.ScaleType.Numerical
                    .ValueDataMembers.AddRange(New String() {"Quantity"})
                    .Label.TextPattern = "{VP:n}"
                    ' This cast works only when the series uses a pie-style view whose label is a
                    ' PieSeriesLabel; any other view type throws here.
                    CType(.Label, DevExpress.XtraCharts.PieSeriesLabel).Position = DevExpress.XtraCharts.PieSeriesLabelPosition.TwoColumns
                    .LegendTextPattern = "{A}"
                    .Label.ResolveOverlappingMode = DevExpress.XtraCharts.ResolveOverlappingMode.Default

                    ' '0=Show All
                    If CInt(txtShowTopN.EditValue) = 0 Then
                        .TopNOptions.Enabled = False
                    Else
                        .TopNOptions.Enabled = True
                        .TopNOptions.ShowOthers = chkIncludeOther.Checked
                        .TopNOptions.Count = CInt(txtShowTopN.EditValue)
                    End If

                    ' Making SeriesFull visible makes IsCategoriesChart true, which enables series
                    ' selection and blocks title selection in the handlers below.
                    .Visible = True
                End With

                ChartControl1.SelectionMode = DevExpress.XtraCharts.ElementSelectionMode.Multiple
                ChartControl1.RuntimeHitTesting = True

                ' Hide lower chart titles (normally used to show current slice filter)...
                ChartControl1.Titles(0).Visibility = DevExpress.Utils.DefaultBoolean.False
            End Set
        End Property

        ''' <summary>
        ''' The value is the number of months chosen in the radio group; the print header maps 1, 3,
        ''' 6 and 12 to text and treats any other value as all history.
        ''' </summary>
        Public ReadOnly Property filtervalue() As Integer Implements IClientStats.filtervalue
            Get
                Return CInt(rgrpLastApptDate.EditValue)
            End Get
        End Property

#Region " Get Data "

        Private Sub btnGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetData.Click
            GetSeriesFullChart()
        End Sub

#End Region

        Public ReadOnly Property filtertype() As String Implements IClientStats.filtertype
            Get
                ' This uses the combo's EditValue, while the chart binding and export name use its
                ' Text; the two must match for the column lookup to agree with the presenter's
                ' query.
                Return CStr(cboFilter.EditValue)
            End Get
        End Property

#Region " Printing "

        Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
            ' If printing is unavailable, a warning is shown and no document is built.
            If ChartControl1.IsPrintingAvailable Then
                Dim link As DevExpress.XtraPrinting.PrintableComponentLink = GetLink()
                link.ShowRibbonPreview(Me.LookAndFeel)
            Else
                XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Sub

        ''' <summary>
        ''' Builds a landscape A4 document of the chart with margins of 25 on every side. The header
        ''' and footer handlers are attached before CreateDocument because document creation is what
        ''' raises those area events.
        ''' </summary>
        Private Function GetLink() As DevExpress.XtraPrinting.PrintableComponentLink
            ' Create a Printing System to preview/print the chart.
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem()

            'Create a link to print/preview the Chart control.
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(ps) With {.Component = Me.ChartControl1}

            AddHandler link1.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
            AddHandler link1.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

            'Set the paper size to A4.
            link1.PaperKind = System.Drawing.Printing.PaperKind.A4

            With link1.Margins
                .Left = 25
                .Right = 25
                .Top = 25
                .Bottom = 25
            End With

            link1.Landscape = True

            'Generate a document.
            link1.CreateDocument()

            Return link1
        End Function

        Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
            Dim str1 As String = String.Empty

            ' For example, a filter of Region with 6 selected gives the header Region - Last 6
            ' Months.
            Select Case CInt(rgrpLastApptDate.EditValue)
                Case 1
                    str1 = "Last Month"
                Case 3
                    str1 = "Last 3 Months"
                Case 6
                    str1 = "Last 6 Months"
                Case 12
                    str1 = "Last Year"
                Case Else
                    str1 = "All history"
            End Select

            Dim headerText As String = cboFilter.Text & " - " & str1
            e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
            ' The header box spans the full printable width and is 50 units tall, with the text
            ' centered in it.
            Dim rec As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
            e.Graph.DrawString(headerText, Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        End Sub

        Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
            Dim footerText As String = "Page {0} of {1}"

            ' set font and back color for the footer
            e.Graph.Font = e.Graph.DefaultFont
            e.Graph.BackColor = Color.Transparent

            ' The rectangle has zero width because AutoWidth sizes each brick to its text. The
            ' page count is pushed to the far side and the date to the near side of the same
            ' footer row.
            Dim rec As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
            Dim pageNumberBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, footerText, Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
            pageNumberBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
            pageNumberBrick.AutoWidth = True

            Dim dateBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
            dateBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near
            dateBrick.AutoWidth = True
        End Sub

#End Region

        ' Option to show Legend on PieChart
        Private Sub chkShowLegend_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkShowLegend.CheckedChanged
            ChartControl1.Legend.Visibility = If(chkShowLegend.Checked, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.DefaultBoolean.False)
        End Sub

        ''' <summary>
        ''' Series can be selected only while the full categories chart is showing.
        ''' </summary>
        Private ReadOnly Property SeriesSelection() As Boolean
            Get
                Return IsCategoriesChart
            End Get
        End Property

        ''' <summary>
        ''' Apart from series, only chart titles may be selected, and only when the categories chart
        ''' is not showing.
        ''' </summary>
        Private Function AllowSelectAnotherObject(ByVal obj As Object) As Boolean
            Return Not IsCategoriesChart AndAlso TypeOf obj Is DevExpress.XtraCharts.ChartTitle
        End Function

        ''' <summary>
        ''' Cancelling hot tracking here stops highlighting of anything the selection rules would
        ''' reject.
        ''' </summary>
        Private Sub ChartControl1_ObjectHotTracked(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControl1.ObjectHotTracked
            If TypeOf e.Object Is DevExpress.XtraCharts.Series Then
                e.Cancel = Not SeriesSelection
                Return
            End If

            e.Cancel = Not AllowSelectAnotherObject(e.Object)
        End Sub

        ''' <summary>
        ''' The series is looked up by name on every access; if no series has that name the result
        ''' is Nothing, which makes IsCategoriesChart false.
        ''' </summary>
        Private ReadOnly Property SeriesFull() As DevExpress.XtraCharts.Series
            Get
                Return ChartControl1.GetSeriesByName("SeriesFull")
            End Get
        End Property

        Private ReadOnly Property SeriesItem() As DevExpress.XtraCharts.Series
            Get
                Return ChartControl1.GetSeriesByName("SeriesItem")
            End Get
        End Property

        Protected seriesSelected As DevExpress.XtraCharts.Series = Nothing
        Protected pointSelected As DevExpress.XtraCharts.SeriesPoint = Nothing
        Protected selectedAnotherObject As Object = Nothing

        Private ReadOnly Property IsCategoriesChart() As Boolean
            Get
                Return SeriesFull IsNot Nothing AndAlso SeriesFull.Visible
            End Get
        End Property

        ''' <summary>
        ''' A series click records the series and the clicked point. Clicking anything else keeps it
        ''' only if it is an allowed title; otherwise the selection is cleared. When series
        ''' selection is active, a non-series click also forgets the recorded series and point.
        ''' UpdateControls runs in every case.
        ''' </summary>
        Private Sub ChartControl1_ObjectSelected(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.HotTrackEventArgs) Handles ChartControl1.ObjectSelected
            If TypeOf e.Object Is DevExpress.XtraCharts.Series Then
                e.Cancel = Not SeriesSelection
                If SeriesSelection Then
                    seriesSelected = CType(e.Object, DevExpress.XtraCharts.Series)
                    pointSelected = TryCast(e.AdditionalObject, DevExpress.XtraCharts.SeriesPoint)
                End If
            Else
                If AllowSelectAnotherObject(e.Object) Then
                    selectedAnotherObject = e.Object
                    e.Cancel = False
                Else
                    selectedAnotherObject = Nothing
                    e.Cancel = True
                    ChartControl1.ClearSelection(False)
                End If

                If SeriesSelection Then
                    seriesSelected = Nothing
                    pointSelected = Nothing
                End If
            End If

            UpdateControls()
        End Sub

        ''' <summary>
        ''' A selected title while the categories chart is hidden triggers a reload through
        ''' GetSeriesFullChart. A successful reload makes SeriesFull visible again, so this does not
        ''' repeat.
        ''' </summary>
        Public Sub UpdateControls()
            If Not IsCategoriesChart AndAlso TypeOf selectedAnotherObject Is DevExpress.XtraCharts.ChartTitle Then
                GetSeriesFullChart()
            End If
        End Sub

        Public ReadOnly Property UserID As Integer Implements IReport.UserID
            Get
                ' The ID comes from the application's current user rather than from any state on
                ' this form.
                Return My.MyApplication.CurrentUser.UserID
            End Get
        End Property

        Private _fp As ReportFlyoutWarning
        ''' <summary>
        ''' This relies on InitialiseFlyout having created _fp, which the constructor does.
        ''' </summary>
        Public Sub ShowFlyout() Implements IReport.ShowFlyout
            _fp.FlyoutPanel1.ShowPopup()
        End Sub

        ''' <summary>
        ''' The warning flyout is anchored to LayoutControl1, added to the form's controls, and
        ''' hidden at once so it appears only when ShowFlyout is called.
        ''' </summary>
        Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
            _fp = New ReportFlyoutWarning()
            _fp.FlyoutPanel1.OwnerControl = LayoutControl1
            Me.Controls.Add(_fp)
            _fp.FlyoutPanel1.HidePopup(True)
        End Sub

    End Class

End Namespace
