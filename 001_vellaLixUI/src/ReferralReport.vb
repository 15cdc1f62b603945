' Lists the referrals whose referral date falls in a chosen range, with client, referrer, reason
' and the referral's length, read by one SQL query. RunReport is the one path to the data. The Go
' button validates and calls it, and other code may call it and then read ReportData. The grid
' layout lives in the registry, restored on load and saved on close. Preview, print and Excel
' export render the grid with the editors' dates in the title or file name.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' The referrals dated in the chosen range: client, referrer, reason and the referral's length, with their count.
''' </summary>
Public Class ReferralReport

    ''' <summary>
    ''' Registry path of the saved grid layout. "Temp" appended to it holds the designer layout
    ''' copied on load.
    ''' </summary>
    Dim regKeyReport As String = "Software\symeLin\vellaLix\layouts\ReferralReport"

    ''' <summary>
    ''' Nothing until a run has loaded data, and unchanged by a run that fails.
    ''' </summary>
    Private _reportData As DataTable

    ''' <summary>
    ''' @StartDate is the first day of the range and @EndDate the day after its last, so the whole
    ''' 'To' day is included.
    ''' </summary>
    Private Const ReportSQL As String = "SELECT r.ReferralGUID, r.ClientGUID, r.ReferralDate, c.LastName, c.FirstName, rf.ReferrerFirstName, rf.ReferrerLastName, rf.ReferrerProviderID, rr.ReferralReason AS ReferralReason_, r.ReferralDurationMonths, r.ReferralDurationNoOfVisits, r.IsCurrentReferral  " &
        "FROM Referral r  " &
        "LEFT OUTER JOIN Client c ON c.ClientGUID = r.ClientGUID  " &
        "LEFT OUTER JOIN Referrers rf ON rf.ReferrerGUID = r.ReferrerGUID  " &
        "LEFT OUTER JOIN ReferralReason rr ON rr.ReferralReasonGUID = r.ReferralReasonGUID  " &
        "WHERE r.ReferralDate >= @StartDate AND r.ReferralDate < @EndDate  " &
        "ORDER BY r.ReferralDate "

    ''' <summary>
    ''' Must follow InitializeComponent, which creates gvReport.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(gvReport)

    End Sub

    ''' <summary>
    ''' The rows of the last run, as shown in the grid.
    ''' </summary>
    Public ReadOnly Property ReportData As DataTable
        Get
            Return _reportData
        End Get
    End Property

    ''' <summary>
    ''' Reads the rows for the dates given and shows them in the grid.
    ''' </summary>
    Public Sub RunReport(startDate As Date, endDate As Date)

        ' Writing the dates into the editors keeps the header and the Excel name in step with the
        ' rows when other code calls RunReport.
        dteFrom.DateTime = startDate
        dteTo.DateTime = endDate

        ' The outer joins keep a referral even with no matching client, referrer or reason, so
        ' those columns come back empty. The filter is on the referral's own date. The reason
        ' column arrives as ReferralReason_, which is the field name a grid column must be bound
        ' to.
        Dim table As DataTable = DateRangeReportQuery.Load(ReportSQL, "ReferralReport", startDate, endDate)

        ' Assigned after Load succeeds, so an exception leaves the previous rows shown and passes
        ' to the caller.
        _reportData = table
        grdReport.DataSource = table
        gvReport.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Runs the report only when ValidateInputs returns True, and turns any error from RunReport
    ''' into a message box.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        If ValidateInputs() Then

            ' The previous cursor is saved so Finally restores it on either outcome.
            Dim myCursor As Cursor = Cursor.Current
            Try

                Cursor.Current = Cursors.WaitCursor
                RunReport(dteFrom.DateTime, dteTo.DateTime)

            Catch ex As Exception

                XtraMessageBox.Show("Error retrieving Referral data." & vbNewLine & ex.Message, "Referral Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally

                Cursor.Current = myCursor

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Stops at the first failing check, with 'To' tested before 'From'. Equal dates pass, so a
    ''' single day can be reported.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        'Validate the dates
        If dteTo.EditValue Is Nothing Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf dteFrom.EditValue Is Nothing Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf dteTo.DateTime < dteFrom.DateTime Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub ReferralReport_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Unlike the other range reports, the default span is one month. DateAdd clamps to the
        ' shorter month, so today being the 31st gives the last day of the previous month.
        dteFrom.DateTime = DateAdd(DateInterval.Month, -1, Date.Today)
        dteTo.DateTime = Date.Today

        ' The designer's layout is kept under "Temp" before the user's saved layout is applied.
        gvReport.SaveLayoutToRegistry(regKeyReport & "Temp")
        ' Replaces the designer layout with the one the user saved when last closing, if any.
        gvReport.RestoreLayoutFromRegistry(regKeyReport)

    End Sub

    Private Sub ReferralReport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saved on each close, so the next opening sees the same columns.
        gvReport.SaveLayoutToRegistry(regKeyReport)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

        ' Falls back to the resource message when the printing library reports it cannot print.
        If grdReport.IsPrintingAvailable Then
            GetLink.ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If grdReport.IsPrintingAvailable Then
            GetLink.PrintDlg()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' A new PrintingSystem and link per call, so each preview or print reflects the grid's current
    ''' state. The header handler is added before CreateDocument, which is when the header area is
    ''' drawn.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As New PrintingSystem()
        Dim link As New PrintableComponentLink(ps)
        link.Component = grdReport
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.Landscape = True
        link.CreateDocument()
        Return link

    End Function

    Private Sub Link_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        ' Reads the editors when printing, so the title shows their current dates.
        Dim ReportHeader As String = "Referral Report - " & dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)

        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        ' Drawn centred in a 50-unit band across the printable width, with no border.
        e.Graph.DrawString(ReportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        ' Produces a name like ReferralReport_From_To, with each date as eight digits in
        ' year-month-day order.
        MainForm.ExportReportToExcel(gvReport, "ReferralReport_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd"), Nothing)

    End Sub

End Class
End Namespace
