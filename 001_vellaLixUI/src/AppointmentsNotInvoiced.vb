' Lists, for a chosen date range, the appointments that the database reports as not yet invoiced,
' one grid row each with client, start time, practitioner and item. Go validates the pickers and
' fills the grid from GetAppointments while the main form's wait dialog is shown. Double-clicking
' a row opens that row's client in the client form. The grid layout is restored from the registry
' on load and saved on close, and print, preview and Excel export all work from the grid as shown.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo

Namespace vellaLix.UI
''' <summary>
''' The appointments between two dates that no invoice bills yet: for each client seen in the
''' range, sp_ClientAppointmentsNotInvoiced gives the client's appointments not invoiced.
''' </summary>
Public Class AppointmentsNotInvoiced

    Dim regKeyLayout As String = "Software\symeLin\vellaLix\layouts\AppointmentsNotInvoiced"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(gvAppointments)
        gvAppointments.OptionsView.ShowFooter = True
        ' The footer counts the rows under the client name column, so it reads as the number of
        ' appointments listed.
        colClientName.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        colClientName.SummaryItem.DisplayFormat = "{0:n0} appointments"
        colAppointmentStartTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' "g" shows the short date and short time of the current culture.
        colAppointmentStartTime.DisplayFormat.FormatString = "g"
    End Sub

    Public Function GetAppointments(StartDate As Date, EndDate As Date) As DataTable

        Dim table As New DataTable("AppointmentsNotInvoiced")
        table.Columns.Add("AppointmentGUID", GetType(Guid))
        table.Columns.Add("ClientGUID", GetType(Guid))
        table.Columns.Add("ClientName", GetType(String))
        table.Columns.Add("AppointmentStartTime", GetType(Date))
        table.Columns.Add("Practitioner", GetType(String))
        table.Columns.Add("Item", GetType(String))

        Using uow As New Data.UOWBPA(XpoDefault.DataLayer)
            ' Appointments without a client are excluded because the procedure is called per
            ' client. The end bound is one day past EndDate's date and exclusive, so the whole
            ' last day is included.
            Dim appts As New XPCollection(Of Data.Appointments)(uow, CriteriaOperator.Parse("AppointmentDate >= ? And AppointmentDate < ? And Client Is Not Null", StartDate.Date, EndDate.Date.AddDays(1)))
            ' Within one unit of work each client is a single object, so Distinct yields each
            ' client once. The procedure therefore runs once per client, not once per appointment.
            For Each client In appts.Select(Function(a) a.Client).Distinct()
                Dim notInvoiced = uow.GetObjectsFromSproc(Of Data.ClientAppointmentsNotInvoiced)("sp_ClientAppointmentsNotInvoiced", New OperandValue(client.ClientGUID))
                For Each row As Data.ClientAppointmentsNotInvoiced In notInvoiced
                    ' Rows from the procedure are matched back to the loaded range by appointment
                    ' GUID.
                    Dim appt As Data.Appointments = appts.FirstOrDefault(Function(a) a.AppointmentGUID = row.AppointmentGUID)
                    ' The procedure lists all of the client's appointments; only those in the range are shown.
                    If appt Is Nothing Then Continue For
                    ' A missing practitioner or item leaves an empty cell rather than dropping the
                    ' row.
                    Dim user As Data.Users = uow.GetObjectByKey(Of Data.Users)(appt.PractitionerID)
                    ' The client name follows the practice's last-first setting, the same one that
                    ' orders names in ClientEmailAdd's client drop-down.
                    table.Rows.Add(appt.AppointmentGUID, client.ClientGUID,
                                   If(My.MyApplication.MPS.ClientNameLastFirst, client.ClientLastFirstName, client.ClientFirstLastName),
                                   appt.AppointmentStartTime, If(user Is Nothing, "", user.UserFirstLastName),
                                   If(appt.AppointmentItemGUID Is Nothing, "", appt.AppointmentItemGUID.ItemDescription))
                Next
            Next
        End Using
        ' Sorting the default view and copying it with ToTable gives rows in start-time order,
        ' whatever order the clients and procedure rows came in.
        table.DefaultView.Sort = "AppointmentStartTime"
        Return table.DefaultView.ToTable()

    End Function

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        ' A missing date and a reversed range give the same message. Equal dates pass.
        If dteFrom.EditValue Is Nothing OrElse dteTo.EditValue Is Nothing OrElse dteTo.DateTime < dteFrom.DateTime Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            MainForm.ShowNewWaitDialog("Generating report...")
            grdAppointments.DataSource = GetAppointments(dteFrom.DateTime, dteTo.DateTime)
            gvAppointments.BestFitColumns()
        Catch ex As Exception
            XtraMessageBox.Show("Error retrieving Appointments data." & vbNewLine & ex.Message, "Appointments Not Invoiced Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    Private Sub AppointmentsNotInvoiced_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The last month up to today by default.
        dteTo.DateTime = Today
        ' AddMonths keeps the day of the month where it can, so the default range reaches back
        ' about one month from today.
        dteFrom.DateTime = Today.AddMonths(-1)
        gvAppointments.RestoreLayoutFromRegistry(regKeyLayout)
    End Sub

    Private Sub AppointmentsNotInvoiced_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gvAppointments.SaveLayoutToRegistry(regKeyLayout)
    End Sub

    Private Sub gvAppointments_DoubleClick(sender As Object, e As EventArgs) Handles gvAppointments.DoubleClick
        ' Opens the client of the row.
        Dim clientGUID As Object = gvAppointments.GetFocusedRowCellValue("ClientGUID")
        ' Nothing happens when no row is focused or the row has no client.
        If clientGUID Is Nothing OrElse IsDBNull(clientGUID) Then Exit Sub
        ' The client form becomes an MDI child of the open MainForm and is shown before the
        ' client's details are loaded into it.
        Dim f = MainForm.GetClientForm
        f.MdiParent = My.Application.OpenForms("MainForm")
        f.Show()
        f.Activate()
        f.LoadClientDetails(CType(clientGUID, Guid))
    End Sub

    Private Function GetLink() As PrintableComponentLink
        Dim link As New PrintableComponentLink(New PrintingSystem())
        link.Component = grdAppointments
        AddHandler link.CreateReportHeaderArea, AddressOf Link_CreateReportHeaderArea
        link.PaperKind = Drawing.Printing.PaperKind.A4
        link.CreateDocument()
        Return link
    End Function

    Private Sub Link_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' The header takes its dates from the pickers at print time, and the Excel file name does
        ' the same.
        Dim ReportHeader As String = "Appointments Not Invoiced - " & dteFrom.DateTime.ToShortDateString & " - " & dteTo.DateTime.ToShortDateString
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
        MainForm.ExportReportToExcel(gvAppointments, "AppointmentsNotInvoiced_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd"), Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
