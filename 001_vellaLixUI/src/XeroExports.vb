' Loads payment ledger rows for a date range into a grid and posts each one to Xero as a bank
' transaction. GetData fills _exportData and adds an empty XeroID column. The Xero button reads
' the API key and deposit account from the database options, walks those rows and writes back the
' id returned for each one. Only rows with no XeroID are sent, so a second send after a partial
' failure picks up where the first stopped, as long as GetData has not run again in between.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Sends the payments received in the chosen range to Xero as bank transactions into the deposit
''' account set in Options (Financial Exports), with the organisation's Xero API key; each sent row
''' shows the id Xero gave it.
''' </summary>
Public Class XeroExports

    ''' <summary>
    ''' Names of the database option rows holding the key and the account; an empty value in either
    ''' blocks sending.
    ''' </summary>
    Private Const OPTION_XERO_API_KEY As String = "XeroAPIKey"
    Private Const OPTION_XERO_DEPOSIT_ACCOUNT As String = "XeroDepositAccNo"

    Private _exportData As DataTable

    ''' <summary>
    ''' Payments (transaction type 1) dated from @StartDate up to the day before @EndDate.
    ''' </summary>
    Private Const PaymentsSQL As String = "SELECT gl.GLGUID, gl.GLID, gl.GLTransactionDateTime, c.LastName, c.FirstName, gl.GLAmount " &
        "FROM GeneralLedger gl LEFT OUTER JOIN Client c ON c.ClientGUID = gl.ClientGUID " &
        "WHERE gl.GLTransactionTypeID = 1 AND gl.GLTransactionDateTime >= @StartDate AND gl.GLTransactionDateTime < @EndDate " &
        "ORDER BY gl.GLTransactionDateTime, gl.GLID"

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MainForm.GridShowFindPanelAndDisableFilters(gvReport)

    End Sub

    Private Sub XeroExports_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults to the last seven days including today, eight calendar days in all.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        ' Equal From and To dates are allowed; only a missing date or a To earlier than From is
        ' refused.
        If dteFrom.EditValue Is Nothing OrElse dteTo.EditValue Is Nothing OrElse dteTo.DateTime < dteFrom.DateTime Then
            XtraMessageBox.Show("Please select a valid date range.", "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            GetData(dteFrom.DateTime, dteTo.DateTime)
        Catch ex As Exception
            XtraMessageBox.Show("Error retrieving Payments data." & vbNewLine & ex.Message, "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GetData(startDate As Date, endDate As Date)
        Dim cmd As IDbCommand = CalteBex.Config.getDBCommand()
        cmd.CommandText = PaymentsSQL
        Dim p As IDbDataParameter = cmd.CreateParameter()
        p.ParameterName = "@StartDate"
        ' Times are dropped and the end moves to the next midnight, so with From and To on the
        ' same day the query covers that whole day and nothing of the next.
        p.Value = startDate.Date
        cmd.Parameters.Add(p)
        p = cmd.CreateParameter()
        p.ParameterName = "@EndDate"
        p.Value = endDate.Date.AddDays(1)
        cmd.Parameters.Add(p)

        Dim table As New DataTable("XeroExports")
        Try
            ' The connection is closed in Finally so a failed read does not leave it open; the
            ' table is shown only once the load completes.
            cmd.Connection.Open()
            Using reader As IDataReader = cmd.ExecuteReader()
                table.Load(reader)
            End Using
        Finally
            cmd.Connection.Close()
        End Try
        ' The column is added after loading, so every row starts with a null XeroID and counts as
        ' unsent.
        table.Columns.Add("XeroID", GetType(String))

        _exportData = table
        grdReport.DataSource = table
        gvReport.BestFitColumns()
    End Sub

    Private Sub btnXero_Click(sender As Object, e As EventArgs) Handles btnXero.Click
        ' Nothing means GetData has not yet succeeded; an empty table means no payments fell in
        ' the range.
        If _exportData Is Nothing OrElse _exportData.Rows.Count = 0 Then
            XtraMessageBox.Show("There are no payments to send. Use Get Data first.", "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim apiKey As String = CalteBex.Config.getDBOptionValue(OPTION_XERO_API_KEY, "")
        Dim account As String = CalteBex.Config.getDBOptionValue(OPTION_XERO_DEPOSIT_ACCOUNT, "")
        If apiKey = "" OrElse account = "" Then
            XtraMessageBox.Show("Please enter the Xero API Key and Deposit Account in Options > Financial Exports before exporting.", "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim sent As Integer = 0
        Dim myCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim service As New Xero.XeroService(apiKey)
            For Each row As DataRow In _exportData.Rows
                ' Rows already sent keep their id and are not sent again.
                If Not IsDBNull(row("XeroID")) Then Continue For
                ' The contact name joins first and last name; a null part formats as empty text,
                ' and Trim removes the leftover space.
                Dim transaction As New Xero.XeroBankTransaction With {
                    .Reference = "Payment " & row("GLID").ToString,
                    .Date = CDate(row("GLTransactionDateTime")),
                    .ContactName = String.Format("{0} {1}", row("FirstName"), row("LastName")).Trim,
                    .AccountCode = account,
                    .Amount = CDec(row("GLAmount"))}
                ' The id is stored before the count goes up, so if the call throws, this row stays
                ' unsent and the error message counts only the rows that succeeded.
                row("XeroID") = service.CreateBankTransaction(transaction)
                sent += 1
            Next
            XtraMessageBox.Show(String.Format("{0} Payments sent to Xero", sent), "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' The loop stops at the first failure; rows after it are left for the next send.
            XtraMessageBox.Show(String.Format("{0} Payments sent to Xero before an error.{1}{2}", sent, vbNewLine, ex.Message), "Xero Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = myCursor
        End Try
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        If grdReport.IsPrintingAvailable Then
            Dim link As New PrintableComponentLink(New PrintingSystem())
            link.Component = grdReport
            link.Landscape = True
            link.CreateDocument()
            link.ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(gvReport, "XeroExports_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd"), Nothing)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
