' Builds a per-practitioner count of appointments, attended visits and cancellations for a chosen
' date range, and shows it in a grid that can be previewed, printed or exported. The Go button
' checks the two date pickers with ValidateInputs, then fills the grid from GetSummary while the
' main form's wait dialog is shown. StartDate and EndDate read the pickers each time they are
' used. The grid's column layout is restored from the registry on load and saved back on close.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo

Namespace vellaLix.UI
''' <summary>
''' Number of appointments per practitioner between two dates, with how many were attended
''' (arrived) and how many were cancelled.
''' </summary>
Public Class AppointmentSummaryReport

    ''' <summary>
    ''' Registry key that holds the grid's column layout between sessions. Load reads it and
    ''' FormClosing writes it.
    ''' </summary>
    Dim regKeyAppointmentSummaryReport As String = "Software\symeLin\vellaLix\layouts\AppointmentSummaryReport"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(gvAppointmentSummary)
        gvAppointmentSummary.OptionsView.ShowFooter = True
        ' The footer shows a total for each count column with thousands separators and no
        ' decimals, so 1234 shows as 1,234.
        For Each col In New DevExpress.XtraGrid.Columns.GridColumn() {colAppointments, colAttended, colCancelled}
            col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            col.SummaryItem.DisplayFormat = "{0:n0}"
        Next
    End Sub

    Public Property StartDate As Date
        Get
            ' Only the date part is returned, so a time left on the picker never shifts the range.
            Return dteFrom.DateTime.Date
        End Get
        Set(value As Date)
            dteFrom.DateTime = value
        End Set
    End Property

    Public Property EndDate As Date
        Get
            Return dteTo.DateTime.Date
        End Get
        Set(value As Date)
            dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' The rows shown: one per practitioner with appointments in the range (both dates included).
    ''' </summary>
    Public Function GetSummary() As DataTable

        Dim table As New DataTable("AppointmentSummary")
        table.Columns.Add("PractitionerID", GetType(Integer))
        table.Columns.Add("Practitioner", GetType(String))
        table.Columns.Add("Appointments", GetType(Integer))
        table.Columns.Add("Attended", GetType(Integer))
        table.Columns.Add("Cancelled", GetType(Integer))

        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' The end bound is exclusive and falls one day after EndDate, so appointments at any
            ' time on the last day are counted. All matching appointments are loaded and then
            ' grouped in memory.
            Dim appts As New XPCollection(Of Data.Appointments)(uow, CriteriaOperator.Parse("AppointmentDate >= ? And AppointmentDate < ?", StartDate, EndDate.AddDays(1)))
            For Each grp In appts.GroupBy(Function(a) a.PractitionerID).OrderBy(Function(g) g.Key)
                ' A practitioner ID with no matching user still gets a row, and the ID itself is
                ' used as the name.
                Dim user As Data.Users = uow.GetObjectByKey(Of Data.Users)(grp.Key)
                ' Attended needs the appointment to be arrived and not cancelled, while Cancelled
                ' counts every cancelled one. A group of 5 with 3 arrived (one of them also
                ' cancelled) and 2 cancelled gives Attended 2 and Cancelled 2, with one
                ' appointment in neither column.
                table.Rows.Add(grp.Key, If(user Is Nothing, grp.Key.ToString, user.UserFirstLastName), grp.Count,
                               grp.Count(Function(a) a.AppointmentArrived AndAlso Not a.AppointmentCancelled),
                               grp.Count(Function(a) a.AppointmentCancelled))
            Next
        End Using
        Return table

    End Function

    ''' <summary>
    ''' Checks the To date first, then From, then their order. Equal dates pass and give a one-day
    ''' report.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        If dteTo.EditValue Is Nothing Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf dteFrom.EditValue Is Nothing Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf Me.EndDate < Me.StartDate Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        If Not ValidateInputs() Then Exit Sub
        Try
            ' Finally hides the wait dialog whether the query succeeds or throws. On an error the
            ' grid keeps its previous data.
            MainForm.ShowNewWaitDialog("Generating report...")
            grdAppointmentSummary.DataSource = GetSummary()
            gvAppointmentSummary.BestFitColumns()
        Catch ex As Exception
            XtraMessageBox.Show("Error retrieving Appointments data." & vbNewLine & ex.Message, "Appointments Summary Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    Private Sub AppointmentSummaryReport_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The current month by default.
        dteFrom.DateTime = New Date(Today.Year, Today.Month, 1)
        ' One month on from the 1st, less one day, gives the month's last day, whether the month
        ' has 28, 29, 30 or 31 days.
        dteTo.DateTime = dteFrom.DateTime.AddMonths(1).AddDays(-1)
        gvAppointmentSummary.RestoreLayoutFromRegistry(regKeyAppointmentSummaryReport)
    End Sub

    Private Sub AppointmentSummaryReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gvAppointmentSummary.SaveLayoutToRegistry(regKeyAppointmentSummaryReport)
    End Sub

    ''' <summary>
    ''' A new printing system and document are made on every call, so preview and print show the
    ''' grid as it stands at that moment.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdAppointmentSummary
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.CreateDocument()
        Return link
    End Function

    Private Sub Link_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' The header takes its dates from the pickers when the document is built, not from the
        ' range the grid was loaded with.
        Dim ReportHeader As String = "Appointment Summary Report - " & StartDate.ToShortDateString & " - " & EndDate.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.DrawString(ReportHeader, Color.Black, New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50), DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        GetLink.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GetLink.PrintDlg()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(gvAppointmentSummary, "AppointmentSummaryReport_" & Format(StartDate, "yyyyMMdd") & "_" & Format(EndDate, "yyyyMMdd"), Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
