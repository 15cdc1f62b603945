' Lets the user pick a date range, fetch appointment rows through a presenter, and view them in a
' DevExpress grid that can be filtered, printed, previewed, exported to Excel and used to open a
' client. The form acts as the presenter's view through IAppointmentSummaryReport: the presenter
' reads the dates through StartDate and EndDate, and the DataTable arrives through the
' AppointmentList setter, which binds it to the grid. The grid layout is saved to the registry
' when the form closes and restored when it loads, and either LayoutUpgrade handler can switch
' that restore to the default layout. Each print or preview request builds a new print link over
' the grid's current contents.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid
Imports System.Windows.Forms

Namespace vellaLix.UI
Public Class NoFutureBookingsSummaryReport
    Implements IAppointmentSummaryReport, IReport


    ''' <summary>
    ''' Created by InitialiseFlyout during construction, so ShowFlyout depends on the constructor
    ''' having run.
    ''' </summary>
    Dim _fp As ReportFlyoutWarning

    Dim presenter As MPPresenter.NoFutureBookingsSummaryReportPresenter

    ''' <summary>
    ''' The grid layout is saved under this key when the form closes. The same key with "Temp"
    ''' appended holds the designer default layout captured at load.
    ''' </summary>
    Dim regKeyAppointmentSummaryReport As String = "Software\symeLin\vellaLix\layouts\NoFutureBookingsSummaryReport"

    ''' <summary>
    ''' Set by either LayoutUpgrade handler and read in the Load handler to decide which saved
    ''' layout to restore.
    ''' </summary>
    Dim UpdateRequired As Boolean

    ''' <summary>
    ''' InitializeComponent must run first because the flyout, the grid and the presenter all use
    ''' designer-created controls.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitialiseFlyout()
        MainForm.GridShowFindPanelAndDisableFilters(gvAppointmentSummary)
        ' The presenter is created last and given this form as its view, so it can reach the dates
        ' and the AppointmentList setter.
        presenter = New NoFutureBookingsSummaryReportPresenter(Me)

    End Sub


    ''' <summary>
    ''' Runs only after the date checks pass. BestFitColumns runs after the data is loaded so the
    ''' column widths match the new contents.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        If ValidateInputs() Then

            Try

                MainForm.ShowNewWaitDialog("Generating report...")
                ' Passes the application's include-inactive-clients setting, so the report follows
                ' the same client filter as the client list.
                presenter.GetNoFutureAppointmentList(My.MyApplication.MPS.IncludeInactiveClientsInClientList)
                gvAppointmentSummary.BestFitColumns()

            Catch ex As Exception

                XtraMessageBox.Show("Error retrieving Appointments data." & vbNewLine & ex.Message, "Appointments Summary Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally

                ' Placed in Finally so the wait dialog closes whether the fetch succeeds or the
                ' error box is shown.
                MainForm.HideNewWaitDialog()


            End Try

        End If

    End Sub

    ''' <summary>
    ''' Reads and writes the From editor directly, so the presenter always sees the value on screen.
    ''' </summary>
    Private Property StartDate As Date Implements IAppointmentSummaryReport.StartDate
        Set(value As Date)
            dteFrom.DateTime = value
        End Set
        Get
            Return dteFrom.DateTime
        End Get
    End Property

    Private Property EndDate As Date Implements IAppointmentSummaryReport.EndDate
        Set(value As Date)
            dteTo.DateTime = value
        End Set
        Get
            Return dteTo.DateTime
        End Get
    End Property

    ''' <summary>
    ''' Comparing a Date with Nothing tests against the default Date value, which is how an unset
    ''' editor is detected. For example, From set to 1 March and To set to 28 February passes both
    ''' "defined" checks and fails on the ordering check.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        'Validate the dates
        If Me.EndDate = Nothing OrElse Me.EndDate = Nothing Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf Me.StartDate = Nothing OrElse Me.StartDate = Nothing Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf Me.EndDate < Me.StartDate Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub TransactionSummary_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saves the user's current column arrangement so the next Load can restore it.
        gvAppointmentSummary.SaveLayoutToRegistry(regKeyAppointmentSummaryReport)

    End Sub

    Private Sub TransactionSummary_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' The default range runs from two years before today to one year before today.
        dteFrom.DateTime = DateAdd(DateInterval.Year, -2, Date.Today)
        dteTo.DateTime = dteFrom.DateTime.AddYears(1)

        ' Captures the designer layout before any restore so that a clean default is still
        ' available when an upgrade is flagged.
        gvAppointmentSummary.SaveLayoutToRegistry(regKeyAppointmentSummaryReport & "Temp")

        ' If a layout upgrade has been flagged, the default captured above is restored. Otherwise
        ' the user's layout saved at the last close is restored.
        If UpdateRequired Then
            gvAppointmentSummary.RestoreLayoutFromRegistry(regKeyAppointmentSummaryReport & "Temp")
        Else
            gvAppointmentSummary.RestoreLayoutFromRegistry(regKeyAppointmentSummaryReport)
        End If


    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

        ' Preview is offered only when the DevExpress printing library is available. Otherwise a
        ' resource message is shown.
        If grdAppointmentSummary.IsPrintingAvailable Then
            GetLink.ShowRibbonPreview(Me.LookAndFeel)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Builds a new printing system and link on each call, so preview and print always reflect the
    ''' grid as it is now. The header and footer handlers are attached before CreateDocument because
    ''' the document is generated then. The link is returned ready for immediate preview or
    ''' printing.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As New PrintingSystem()
        Dim link As New PrintableComponentLink(ps)
        link.Component = grdAppointmentSummary
        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        With link.Margins
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With
        link.Landscape = True
        link.CreateDocument()
        Return link

    End Function

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If grdAppointmentSummary.IsPrintingAvailable Then
            GetLink.PrintDlg()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        ' The title shows only the date parts of both editors, in the current culture's short date
        ' format.
        Dim ReportHeader As String = "No Future Bookings Summary Report - " & dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)

        ' The title is centred across the full printable width in a 50-unit-high band.
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(ReportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

    End Sub

    ''' <summary>
    ''' The footer places a "Page n of m" counter on the right and the print date and time on the
    ''' left, for example "Page 3 of 7".
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim strPageInfo As String = "Page {0} of {1}"

        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' Zero width is used together with AutoWidth below so that each brick sizes itself to its
        ' text.
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim br As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, strPageInfo, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        br.Alignment = BrickAlignment.Far
        br.AutoWidth = True
        Dim dbr As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        dbr.Alignment = BrickAlignment.Near
        dbr.AutoWidth = True

    End Sub

    ''' <summary>
    ''' Draws a message in the empty rows area whenever the grid has no rows to show.
    ''' </summary>
    Private Sub gvAppointmentSummary_CustomDrawEmptyForeground(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvAppointmentSummary.CustomDrawEmptyForeground

        Dim text As [String] = "No data available for the selected timeframe"
        Dim vi As GridViewInfo = CType(CType(sender, GridView).GetViewInfo(), GridViewInfo)
        Dim f As New Font("Tahoma", 8, FontStyle.Regular)
        Dim r As Rectangle = vi.ViewRects.EmptyRows

        e.Graphics.DrawString(text, f, Brushes.Black, r)

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        ' The export name carries both dates as eight-digit year-month-day stamps, giving
        ' NoFutureBookingsSummaryReport_<from>_<to>.
        MainForm.ExportReportToExcel(CType(grdAppointmentSummary.DefaultView, GridView), "NoFutureBookingsSummaryReport_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd"), Nothing)

    End Sub

    ''' <summary>
    ''' Fills the unbound Duration column with the whole minutes between the row's start and end
    ''' times. For example, 09:00 to 09:45 gives 45.
    ''' </summary>
    Private Sub gvAppointmentSummary_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles gvAppointmentSummary.CustomUnboundColumnData

        If e.Column.FieldName = "Duration" And e.IsGetData Then

            Try

                ' ListSourceRowIndex indexes the bound DataTable rather than the visible row
                ' order, so sorting or filtering does not misalign values. Any exception is
                ' swallowed, which leaves the cell without a value.
                Dim row As DataRow = _appointmentList.Rows(e.ListSourceRowIndex)

                e.Value = DateDiff(DateInterval.Minute, CDate(row("AppointmentStartTime")), CDate(row("AppointmentendTime")))


            Catch ex As Exception

            End Try


        End If

    End Sub

    Private _appointmentList As DataTable
    ''' <summary>
    ''' Keeps the table in _appointmentList so the Duration column can read raw rows. Clearing
    ''' DataMember makes the grid bind to the table itself.
    ''' </summary>
    Public WriteOnly Property AppointmentList() As DataTable Implements IAppointmentSummaryReport.AppointmentList
        Set(ByVal value As DataTable)

            _appointmentList = value

            If Not value Is Nothing Then

                grdAppointmentSummary.DataSource = _appointmentList

            Else

                grdAppointmentSummary.DataSource = Nothing

            End If

            grdAppointmentSummary.DataMember = ""

        End Set
    End Property

    ''' <summary>
    ''' Writes the layout to an XML file chosen by the user. This is separate from the automatic
    ''' registry save.
    ''' </summary>
    Private Sub btnSaveLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLayout.Click

        Dim savefiledialog1 As New SaveFileDialog

        savefiledialog1.Title = "Save to location..."
        savefiledialog1.AddExtension = True
        savefiledialog1.DefaultExt = "xml"
        savefiledialog1.FileName = "NoFutureBookingsSummary.xml"
        savefiledialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        savefiledialog1.Filter = "XML Layout files (*.xml)|*.xml"

        If savefiledialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            If Not String.IsNullOrEmpty(savefiledialog1.FileName) Then

                gvAppointmentSummary.SaveLayoutToXml(savefiledialog1.FileName)

            End If

        End If

        savefiledialog1 = Nothing

    End Sub

    ''' <summary>
    ''' Marks that a stored layout needs upgrading, so Load falls back to the default layout.
    ''' </summary>
    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade

        UpdateRequired = True

    End Sub

    ''' <summary>
    ''' Checking the box shows the auto-filter row, smart-tag header filter buttons and the filter
    ''' panel. Unchecking it hides the auto-filter row and the filter panel.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged

        gvAppointmentSummary.OptionsView.ShowAutoFilterRow = chkFilter.Checked

        If chkFilter.Checked Then

            gvAppointmentSummary.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
            gvAppointmentSummary.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default

        Else

            gvAppointmentSummary.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvAppointmentSummary.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never


        End If

    End Sub

    Public ReadOnly Property UserID As Integer Implements IReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    ''' <summary>
    ''' Uses the flyout created by InitialiseFlyout, positioned over LayoutControl1.
    ''' </summary>
    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    ''' <summary>
    ''' Create the report warning and add to the form
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        ' Create a new FlyoutWarning.
        _fp = New ReportFlyoutWarning

        ' Specify the control when the warning should be displayed.
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1

        ' Add the warning to the form.
        Me.Controls.Add(_fp)

        ' Hide the warning.
        _fp.FlyoutPanel1.HidePopup(True)


    End Sub

    Private Sub btnGoToClient_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnGoToClient.ButtonClick

        ' Takes the client GUID from the focused row, so it opens the client of the row with
        ' focus.
        Dim ClientGUID As Guid = gvAppointmentSummary.GetFocusedRowCellValue(colClientGUID)

        MainForm.ShowNewWaitDialog("Loading Client Details...")

        Dim f = MainForm.GetClientForm
        ' Makes the client form a child of the open MainForm, then shows it before loading the
        ' selected client's details.
        f.MdiParent = My.Application.OpenForms("MainForm")
        f.Show()
        f.Activate()
        f.LoadClientDetails(ClientGUID)

    End Sub

    ''' <summary>
    ''' Has the same effect as the layout control's upgrade handler, so an upgrade from either
    ''' source switches Load to the default layout.
    ''' </summary>
    Private Sub gvAppointmentSummary_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvAppointmentSummary.LayoutUpgrade

        UpdateRequired = True

    End Sub
End Class
End Namespace
