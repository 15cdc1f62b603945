' Lets the user load clients, products and services, item sales or payments, check them for data
' MYOB will reject, and then export them to MYOB through MPMYOB.MYOBAPI or save them as CSV or
' Excel. A radio group picks the record type, and GetData fills the grid from MYOBAPI.
' SetValidationRuleForData then adds colour rules that mark bad cells. Tomato marks errors, and
' ValidateDataToExport and btnErrorReport_Click read that colour back, so the colours are part of
' the checks. Before any export runs, the loaded date range, the financial year and the grid's
' visible rows must agree. The red caption on btnGetData marks the grid as stale and turns the
' MYOB export off until the data is loaded again.
Imports DevExpress.XtraEditors
Imports MPDataObjects
Imports MPMYOB
Imports MPMYOB.MYOBAPI
Imports System.Text
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports MYOB.AccountRight.SDK.Contracts.Version2
Imports MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Drawing
Imports MPGCal
Imports MPPresenter
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing
Imports DevExpress.XtraPdfViewer

Namespace vellaLix.UI
Public Class MYOBExports
    ''' <summary>
    ''' Financial year that ends on 30 June, worked out from the loaded From date. A month before
    ''' July gives that same year, and July or later gives the next year. So a March date in year Y
    ''' gives Y, and an August date in year Y gives Y+1.
    ''' </summary>
    Private financialYear As Integer
    ''' <summary>
    ''' From and To dates captured when data was last loaded. The export and its financial-year
    ''' check use these, not the live pickers, so they must match the grid contents.
    ''' </summary>
    Private FromDate As DateTime
    Private ToDate As DateTime
    Private errorDataView As DataView
    ''' <summary>
    ''' Numbered, de-duplicated error lines collected by btnErrorReport_Click and printed in the
    ''' report header. dataErrorCount is the number of those lines and sizes the header area.
    ''' </summary>
    Dim dataErrors As New StringBuilder("")
    Dim dataErrorCount As Integer = 0
    ''' <summary>
    ''' Folder of the last file saved from this form. It stays empty (Nothing) until the first save,
    ''' and LastFileSaveLocation then falls back to the application default.
    ''' </summary>
    Dim _lastFileSaveLocation As String
    Public Sub New()
        InitializeComponent()

        ' The default range is the last 14 days up to today. The financial year is set from it
        ' now, so the state is consistent even before the first load.
        MainForm.GridShowFindPanelAndDisableFilters(GridView1)
        dteFrom.DateTime = DateAdd(DateInterval.Day, -14, Today)
        dteTo.DateTime = Today
        FromDate = dteFrom.DateTime
        ToDate = dteTo.DateTime
        If FromDate.Month < 7 Then
            financialYear = FromDate.Year
        Else
            financialYear = FromDate.Year + 1
        End If
    End Sub
    Public Shared Function GetMYOBAccountNo() As String
        ' Reads the deposit account option and gives an empty string when it is not set. GetData's
        ' payments case reads the same option and refuses to load while it is empty.
        Return CalteBex.Config.getDBOptionValue("MYOBDepositAccount", "").ToString
    End Function
    ''' <summary>
    ''' Changing the record type throws away the current columns and marks the data stale with the
    ''' red caption. It also disables export and the error report until GetData runs again, so a
    ''' grid built for one type is never exported as another.
    ''' </summary>
    Private Sub rgrpGranular_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpGranular.EditValueChanged
        GridView1.Columns.Clear()
        btnGetData.ForeColor = Color.Red
        btnMYOB.Enabled = False
        btnErrorReport.Enabled = False
        Dim txtDescri As New StringBuilder
        txtDescri.Append("<b>Export Description</b>")
        txtDescri.AppendLine()
        txtDescri.AppendLine()
        ' Indexes 0 to 3 mean clients, items, item sales and payments throughout this form. Only 0
        ' and 1 enable rgExportRecords, whose index 0 is passed to ExportCustomers and ExportItems
        ' as True. Only 2 and 3 enable the date pickers.
        Select Case rgrpGranular.SelectedIndex
            Case 0
                txtDescri.AppendLine("Exports all Clients in a format that can be imported to MYOB using <i>Import > Cards > Customer Cards</i>")
                txtDescri.AppendLine("The Import matches the vellaLix <b>Client ID</b> as the <b>Card ID</b> in MYOB - Clients without Client ID's assigned will not be Imported.")
                txtDescri.AppendLine("Any matching records will be updated - any Clients that do not exist will be created.")
                EnableDateEditors(False)
                rgExportRecords.Enabled = True
            Case 1
                txtDescri.AppendLine("Exports all Products and Services in a format that can be imported to MYOB using <i>Import > Items</i>")
                txtDescri.AppendLine("The Import matches the vellaLix <b>Accounting Item Number</b> as the <b>Item Number</b> in MYOB - Products and Services without Accounting Item Numbers assigned will not be Imported.")
                txtDescri.AppendLine("Any matching records will be updated - any Items that do not exist will be created.")
                EnableDateEditors(False)
                rgExportRecords.Enabled = True
            Case 2
                txtDescri.AppendLine("Exports all Item Sales for the selected timeframe in a format that can be imported to MYOB using <i>Import > Sales > Item Sales</i>")
                txtDescri.AppendLine("The Import matches the vellaLix <b>Client ID</b> as the <b>Customer Card ID</b> in MYOB. ")
                txtDescri.AppendLine("Invoices are created or updated based on the Invoice Number.")
                txtDescri.AppendLine("All Products and Services (Items in MYOB) and Clients (Customer Cards in MYOB) must be imported/created prior to Importing Sales.")
                txtDescri.AppendLine("Any invoice with Status = Draft, Booked or Accepted will not be displayed nor will they be exported.")
                EnableDateEditors(True)
                rgExportRecords.Enabled = False

            Case 3
                txtDescri.AppendLine("Exports all Payments for the selected timeframe in a format that can be imported to MYOB using <i>Import > Receive Payments</i>")
                txtDescri.AppendLine("The Import matches the vellaLix <b>Client ID</b> as the <b>Customer Card ID</b> in MYOB. ")
                txtDescri.AppendLine("If you wish to match Payments against Invoices automatically, <b>Sales</b>  must be imported first.")
                txtDescri.AppendLine("In MYOB, matching Payment Methods must exist and Clients (Customer Cards in MYOB) must be imported/created prior to Importing Payments.")
                txtDescri.AppendLine("Any BB or DVA payments that are not in Claim Status = Processed or Complete will not display nor will they be exported.")
                EnableDateEditors(True)
                rgExportRecords.Enabled = False
        End Select
        lblExplain.Text = txtDescri.ToString
    End Sub
    Private Sub EnableDateEditors(Enabled As Boolean)
        dteFrom.Enabled = Enabled
        dteTo.Enabled = Enabled

    End Sub
    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        GetData()
    End Sub
    ''' <summary>
    ''' Reloads the grid for the selected record type and marks it current with a black caption and
    ''' enabled buttons. It captures the picker dates into FromDate and ToDate, recomputes the
    ''' financial year the same way as the constructor, and then rebuilds the colour rules. The
    ''' export and the error report both call this afterwards to bring back the full data set.
    ''' </summary>
    Public Sub GetData()
        Me.Cursor = Cursors.WaitCursor
        Dim myData As DataTable = Nothing
        GridControl1.DataSource = Nothing

        FromDate = dteFrom.DateTime
        ToDate = dteTo.DateTime
        btnGetData.ForeColor = Color.Black
        btnMYOB.Enabled = True
        btnErrorReport.Enabled = True
        If FromDate.Month < 7 Then
            financialYear = FromDate.Year
        Else
            financialYear = FromDate.Year + 1
        End If
        ' Old rules are cleared before rebinding because each rule is tied to a grid column by
        ' name, and the new data source can bring a different set of columns.
        GridView1.FormatConditions.Clear()
        GridView1.FormatRules.Clear()
        ' MYOBAPI keeps its settings in a shared field, so it is given the current application
        ' settings before any of its fetch methods run.
        MYOBAPI.mpSettings = My.MyApplication.MPS
        Select Case rgrpGranular.SelectedIndex
            Case 0

                myData = MYOBAPI.GetCustomers
                GridControl1.DataSource = myData

            Case 1

                myData = MYOBAPI.GetItems
                GridControl1.DataSource = myData

            Case 2

                ' Sales and payments need a valid date range. An invalid range stops the load
                ' before the grid is rebound, and the grid stays empty because its data source was
                ' cleared above.
                If Not ValidateDates() Then Exit Sub
                myData = MYOBAPI.GetItemSales(FromDate, ToDate)
                GridControl1.DataSource = myData

            Case 3

                If Not ValidateDates() Then Exit Sub
                ' Payments are fetched against the configured deposit account. With no account
                ' set, the user is told where to enter one and nothing is loaded.
                Dim DepositAccountNumber As String = CalteBex.Config.getDBOptionValue("MYOBDepositAccount", "")
                If String.IsNullOrEmpty(DepositAccountNumber) Then
                    XtraMessageBox.Show("The MYOB Deposit Account number must be entered into Options > Financial Exports prior to Exporting the Payments report. (This allows the Payments to be entered against the correct account in MYOB).", "MYOB Deposit Account Missing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Cursor = Cursors.Default
                    Return
                End If
                myData = MYOBAPI.GetPayments(DepositAccountNumber, FromDate, ToDate)
                GridControl1.DataSource = myData
        End Select
        ' The rules are added after binding because CreateConditionRule looks up columns by field
        ' name, and those columns exist only once the data source is set.
        SetValidationRuleForData()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds one cell-colour rule per check for the current record type. Tomato rules mark problems
    ''' that block export, and the rules flagged infoOnly use CornflowerBlue as an advisory only.
    ''' The export validation and the error report detect duplicates by reading Tomato back from the
    ''' cells, so a colour change here has to be made there too.
    ''' </summary>
    Public Sub SetValidationRuleForData()

        Select Case rgrpGranular.SelectedIndex
            Case 0
                GridView1.FormatRules.Add(CreateConditionRule("Card ID", String.Format("[{0}] = '' OR [{0}] IS NULL", "Card ID")))
                GridView1.FormatRules.Add(CreateConditionRule("Last Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Last Name")))
                GridView1.FormatRules.Add(CreateConditionRule("First Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "First Name")))
                GridView1.FormatRules.Add(CreateDuplicateCondition("Card ID"))

            Case 1
                ' The first column is given custom sorting, and GridView1_CustomColumnSort orders
                ' it numerically while the items type is selected and its field is "Item Number".
                GridView1.Columns(0).SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
                GridView1.FormatRules.Add(CreateConditionRule("Item Number", String.Format("[{0}] = '' OR [{0}] IS NULL", "Item Number")))
                GridView1.FormatRules.Add(CreateConditionRule("GST Code", String.Format("[{0}] = '' OR [{0}] IS NULL", "GST Code")))
                GridView1.FormatRules.Add(CreateConditionRule("Income Acct", String.Format("[{0}] = '' OR [{0}] IS NULL", "Income Acct")))
                GridView1.FormatRules.Add(CreateDuplicateCondition("Item Number"))
                GridView1.FormatRules.Add(CreateConditionRule("Selling Price", String.Format("[{0}]< 0", "Selling Price")))
                ' Builds one expression that is true when the GST code matches none of the MYOB
                ' tax codes. With codes A1 and B2 it becomes "[GST Code] not like 'A1' AND [GST
                ' Code] not like 'B2'". MYOBTaxcodes is only read when it is not Nothing.
                Dim expression As String = ""
                If MYOBTaxcodes IsNot Nothing Then
                    For Each t As MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger.TaxCode In MYOBTaxcodes.Items
                        expression &= "[GST Code] not like '" & t.Code & "' AND "
                    Next
                End If
                ' Drops the dangling joiner left after the last code, so the expression ends on a
                ' complete comparison.
                expression = expression.TrimEnd("AND ")
                GridView1.FormatRules.Add(CreateConditionRule("GST Code", expression))

                expression = ""
                ' The same pattern checks the income account against each MYOB account's
                ' DisplayID.
                If MYOBAccounts IsNot Nothing Then
                    For Each t As MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger.Account In MYOBAccounts.Items
                        expression &= "[Income Acct] not like '" & t.DisplayID & "' AND "
                    Next
                End If
                expression = expression.TrimEnd("AND ")
                GridView1.FormatRules.Add(CreateConditionRule("Income Acct", expression))

            Case 2
                GridView1.FormatRules.Add(CreateConditionRule("Card ID", String.Format("[{0}] = '' OR [{0}] IS NULL", "Card ID")))
                GridView1.FormatRules.Add(CreateConditionRule("GST Code", String.Format("[{0}] = '' OR [{0}] IS NULL", "GST Code")))
                GridView1.FormatRules.Add(CreateConditionRule("Item Number", String.Format("[{0}] = '' OR [{0}] IS NULL", "Item Number")))
                GridView1.FormatRules.Add(CreateConditionRule("Co./Last Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Co./Last Name")))
                GridView1.FormatRules.Add(CreateConditionRule("First Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "First Name")))
                GridView1.FormatRules.Add(CreateConditionRule("Salesperson Last Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Salesperson Last Name")))
                GridView1.FormatRules.Add(CreateConditionRule("Salesperson First Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Salesperson First Name")))
                Dim expression As String = ""
                If MYOBTaxcodes IsNot Nothing Then
                    For Each t As MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger.TaxCode In MYOBTaxcodes.Items
                        expression &= "[GST Code] not like '" & t.Code & "' AND "
                    Next
                End If
                expression = expression.TrimEnd("AND ")
                GridView1.FormatRules.Add(CreateConditionRule("GST Code", expression))
                ' A Draft status is only highlighted in blue as information, and the export
                ' validation does not block on it.
                GridView1.FormatRules.Add(CreateConditionRule("Status", String.Format("[{0}] IS NOT NULL AND [{0}] = 'DRAFT'", "Status"), True))

            Case 3
                GridView1.FormatRules.Add(CreateConditionRule("Card ID", String.Format("[{0}] = '' OR [{0}] IS NULL", "Card ID")))
                GridView1.FormatRules.Add(CreateConditionRule("Co./Last Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Co./Last Name")))
                GridView1.FormatRules.Add(CreateConditionRule("First Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "First Name")))
                GridView1.FormatRules.Add(CreateConditionRule("Salesperson Last Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Salesperson Last Name")))
                GridView1.FormatRules.Add(CreateConditionRule("Salesperson First Name", String.Format("[{0}] = '' OR [{0}] IS NULL", "Salesperson First Name")))
                ' A claim status other than PROCESSED or COMPLETE is shown in blue as information.
                ' Rows with no claim status are not highlighted.
                GridView1.FormatRules.Add(CreateConditionRule("Claim Status", String.Format("[{0}] IS NOT NULL AND [{0}] <> 'PROCESSED' AND [{0}] <> 'COMPLETE'", "Claim Status"), True))

        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds an expression-based rule that colours a single cell of the named column: Tomato for
    ''' errors, or CornflowerBlue when infoOnly is True. ApplyToRow is False so that only that
    ''' column's cell changes colour. The validators rely on this, because they check one column's
    ''' cell appearance for each row.
    ''' </summary>
    Private Function CreateConditionRule(ByVal Field As String, expression As String, Optional infoOnly As Boolean = False) As GridFormatRule
        Dim ruleLessThan As New GridFormatRule()
        Dim cond1 As New FormatConditionRuleExpression()
        cond1.Appearance.BackColor = If(infoOnly, Color.CornflowerBlue, Color.Tomato)
        cond1.Appearance.Options.UseBackColor = True
        cond1.Expression = expression
        ruleLessThan.ApplyToRow = False
        ruleLessThan.Column = GridView1.Columns(Field)
        ruleLessThan.Rule = cond1
        Return ruleLessThan
    End Function
    ''' <summary>
    ''' Builds a uniqueness rule on the named column with the same Tomato colour as the error rules.
    ''' The validators treat a Tomato cell in the Card ID or Item Number column as a duplicate.
    ''' </summary>
    Private Function CreateDuplicateCondition(ByVal Field As String) As GridFormatRule
        Dim ruleLessThan As New GridFormatRule()
        Dim cond1 As New FormatConditionRuleUniqueDuplicate()
        cond1.Appearance.BackColor = Color.Tomato
        cond1.Appearance.Options.UseBackColor = True


        ruleLessThan.ApplyToRow = False
        ruleLessThan.Column = GridView1.Columns(Field)
        ruleLessThan.Rule = cond1
        Return ruleLessThan
    End Function
    ''' <summary>
    ''' Both pickers must hold a value, and From must not be later than To, though equal dates pass.
    ''' Each failure shows its own message and returns False.
    ''' </summary>
    Private Function ValidateDates() As Boolean
        If IsNothing(dteFrom.EditValue) OrElse IsNothing(dteTo.EditValue) Then
            XtraMessageBox.Show("Please enter a 'From' and 'To' date before proceeding", "Date Selection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If dteFrom.DateTime > dteTo.DateTime Then
            XtraMessageBox.Show("'From' date must be prior to 'To' date.", "Date Selection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Exports the visible grid rows to MYOB. The steps run in order: snapshot the filtered rows,
    ''' connect, check the financial year for dated types, validate the data, run the export for the
    ''' selected type, report the result, and reload the grid.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnMYOB.Click

        ' The visible rows are captured before connecting, so any rows filtered out or deleted in
        ' the grid are left out of the export.
        Dim gridRowsData As DataView = GetFilteredData(GridView1)

        ' The chosen export date format and the settings go to MYOBAPI's shared fields before
        ' connecting, because the export calls below read them from there.
        MYOBAPI.DateFormat = My.MyApplication.MPS.MYOBExportDateFormat
        MYOBAPI.mpSettings = My.MyApplication.MPS
        If Not ConnectToMYOB(True) Then
            MainForm.HideNewWaitDialog()
            XtraMessageBox.Show("Not able to connect MYOB, Check the Username, Password and MYOB file in MYOB options", "MYOB Export", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Only sales and payments carry dates, so only they are checked against the MYOB company
        ' file's financial year.
        If ((rgrpGranular.SelectedIndex = 2) Or (rgrpGranular.SelectedIndex = 3)) Then
            If Not ValidateDates() Then Exit Sub

            Dim withinFinancialYear As Boolean = True

            'If this financial year less than current financial year

            If FromDate < New Date(financialYear - 1, 7, 1) Then
                withinFinancialYear = False
            ElseIf ToDate < New Date(financialYear - 1, 7, 1) Then
                withinFinancialYear = False
            End If
            ' The loaded financial year must not be earlier than MYOB's. If MYOBFinancialYear is
            ' Y, the message names 1 July of Y-1 as the earliest allowed date and 30 June of Y as
            ' the period end.
            If financialYear < MPMYOB.MYOBAPI.MYOBFinancialYear OrElse Not withinFinancialYear Then
                XtraMessageBox.Show(String.Format("You cannot record transactions dated before " & New Date(MPMYOB.MYOBAPI.MYOBFinancialYear - 1, 7, 1).ToShortDateString() & ", MYOB Financial Year is {0}.{1}Check the Selected Dates and MYOB Settings.", New Date(MPMYOB.MYOBAPI.MYOBFinancialYear - 1, 7, 1).ToShortDateString & " to " & New Date(MPMYOB.MYOBAPI.MYOBFinancialYear, 6, 30).ToShortDateString, System.Environment.NewLine), "MYOB Export", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub
            End If
        End If
        ' The wait dialog opens before validation. ValidateDataToExport hides it itself before
        ' showing any error, and the hide call here also covers the failure path.
        MainForm.ShowNewWaitDialog("Exporting records to MYOB...")
        Dim validData As Boolean = ValidateDataToExport()
        If Not validData Then

            MainForm.HideNewWaitDialog()
            Exit Sub
        End If
        Dim ErrorMessage As String = ""
        ' Progress notes from MYOBAPI are sent to DisplayMessage, which updates the wait dialog
        ' text while the export runs.
        MYOBAPI.MYOBNotificationDelegate = AddressOf DisplayMessage
        MYOBAPI.AppLoggedInUser = My.MyApplication.CurrentUser
        Select Case rgrpGranular.SelectedIndex
            Case 0

                ' True when the first export-records option is selected; ExportCustomers and
                ' ExportItems receive it as their second argument.
                ErrorMessage = ExportCustomers(gridRowsData, rgExportRecords.SelectedIndex = 0)

            Case 1
                ErrorMessage = ExportItems(gridRowsData, rgExportRecords.SelectedIndex = 0)
            Case 2

                ErrorMessage = ExportItemSales(gridRowsData, FromDate, ToDate)

            Case 3
                ErrorMessage = ExportPayments(gridRowsData, FromDate, ToDate)


        End Select
        MainForm.HideNewWaitDialog()
        ' Each Export method returns error text, and any non-blank text is shown as an error
        ' instead of the success message.
        If ErrorMessage.Trim <> "" Then
            XtraMessageBox.Show(ErrorMessage, "MYOB Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            XtraMessageBox.Show("All records are exported sucessfully.", "MYOB Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Reloads the grid, which also rebuilds the colour rules, so the user sees the data as it
        ' stands after the export.
        GetData()
    End Sub

    ''' <summary>
    ''' Shared by the CSV and Excel buttons, which are told apart by their Tag text. The data is
    ''' validated first, the user then picks a path, and finally the grid is written in the chosen
    ''' format.
    ''' </summary>
    Private Sub btnExportFile_Click(sender As Object, e As EventArgs) Handles btnExcel.Click, btnCSV.Click
        MainForm.ShowNewWaitDialog("Exporting to a file...")

        Dim validData As Boolean = ValidateDataToExport()
        If Not validData Then
            MainForm.HideNewWaitDialog()
            Exit Sub
        End If
        Dim fileExt As String

        ' The Excel extension comes from the PreferredExcelSaveType setting. An unknown tag leaves
        ' the extension empty, so the save dialog gets no filter.
        Select Case CType(sender, SimpleButton).Tag.ToString()
            Case "CSV"
                fileExt = "CSV"
            Case "EXCEL"
                fileExt = My.MyApplication.MPS.PreferredExcelSaveType
                Exit Select

            Case Else
                fileExt = String.Empty
        End Select
        ' The wait dialog is hidden before the modal save dialog opens. A cancelled dialog returns
        ' an empty path, and then nothing is written.
        MainForm.HideNewWaitDialog()
        Dim filepath As String = GetFileSaveLocation(fileExt)
        If Not String.IsNullOrEmpty(filepath) Then

            Dim activeData As DataView = GetFilteredData(GridView1)


            Select Case CType(sender, SimpleButton).Tag.ToString()
                Case "CSV"

                    ' CSV goes through a printable link over the grid control, so it writes the
                    ' rows and columns as they are shown. The separator is a comma, and text mode
                    ' writes values as displayed text.
                    Using link As New PrintableComponentLink(New PrintingSystem())
                        link.Component = GridControl1
                        link.CreateDocument()
                        link.PrintingSystem.ExportOptions.Csv.Separator = ","
                        link.PrintingSystem.ExportOptions.Csv.TextExportMode = TextExportMode.Text
                        link.PrintingSystem.ExportToCsv(filepath)
                    End Using

                Case "EXCEL"
                    Dim fileType As String = My.MyApplication.MPS.PreferredExcelSaveType
                    ' Only the exact value "xls" produces the older format, and every other
                    ' setting value produces xlsx. Text export mode writes cell values as
                    ' displayed text.
                    If fileType = "xls" Then
                        Dim options As New XlsExportOptions()
                        options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                        GridView1.ExportToXls(filepath, options)
                    Else
                        Dim options As New XlsxExportOptions()
                        options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
                        GridView1.ExportToXlsx(filepath, options)
                    End If

                    Exit Select

            End Select
        End If

        ' After a successful save the user may open the file, and Process.Start opens it with the
        ' program Windows associates with the file type.
        If Not String.IsNullOrWhiteSpace(filepath) Then
            If XtraMessageBox.Show(String.Format("{0} export completed{1} Open the file now?", filepath, ControlChars.CrLf),
                            "Export Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start(filepath)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the visible rows for problems MYOB would reject and lists all of them in one message;
    ''' it returns False and hides the wait dialog if any are found. An empty or unbound grid stops
    ''' with "Nothing to export". The required-field scans stop at the first bad row, because one
    ''' message covers every case of that kind.
    ''' </summary>
    Private Function ValidateDataToExport() As Boolean
        Dim gridRowsData As DataView = GetFilteredData(GridView1)
        Dim validData As Boolean = True

        ' OrElse skips the row count when no data source is bound, since GetFilteredData gives
        ' Nothing in that case.
        If IsNothing(GridControl1.DataSource) OrElse gridRowsData.Table.Rows.Count <= 0 Then
            MainForm.HideNewWaitDialog()
            XtraMessageBox.Show("Nothing to export", "MYOB Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Dim mysourceDt As DataTable = CType(GridView1.DataSource, DataView).Table
        errorDataView = New DataView(mysourceDt)

        ' To read a cell's colour, the code builds row and cell view-info objects for each visible
        ' row and asks the view to apply its format rules to them. A Tomato background means a
        ' rule such as the duplicate rule has matched that cell.
        Dim info As GridViewInfo = CType(GridView1.GetViewInfo(), GridViewInfo)
        Dim ri As GridDataRowInfo = Nothing
        Dim cellInfo As GridCellInfo = Nothing
        Dim descInfo As GridColumnInfoArgs = Nothing
        Dim dr As DataRow = Nothing
        Dim errorMessage As StringBuilder = New StringBuilder("")

        If rgrpGranular.SelectedIndex = 0 Then
            For Each dr In gridRowsData.ToTable.Rows
                If (IsDBNull(dr.Item("Card ID")) OrElse dr.Item("Card ID").ToString = "") Then
                    errorMessage.AppendLine("All Clients must have a Client ID.  Client IDs can be assigned to all Clients by going to Options > Client Details and clicking the 'Allocate Client IDs' button.")
                    Exit For
                End If
                If IsDBNull(dr.Item("Last Name")) OrElse dr.Item("Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "" Then
                    errorMessage.AppendLine("All Clients must have a First Name and Last Name.")
                    Exit For
                End If
            Next
            descInfo = New GridColumnInfoArgs(GridView1.Columns("Card ID"))
            For i As Integer = 0 To GridView1.RowCount - 1
                ri = New GridDataRowInfo(info, i, 0)
                cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                info.UpdateCellAppearance(cellInfo)
                ' An empty Card ID is also coloured Tomato by its empty-value rule, so this check
                ' fires for blanks as well as for real duplicates.
                If cellInfo.Appearance.BackColor = Color.Tomato Then
                    errorMessage.AppendLine("All Clients must have a Unique Client ID. Check the client details, Should be only one address per Address type and only one primary email.")
                    Exit For
                End If
            Next
        End If


        If rgrpGranular.SelectedIndex = 1 Then
            For Each dr In gridRowsData.ToTable.Rows
                If (IsDBNull(dr.Item("Item Number")) OrElse dr.Item("Item Number").ToString = "") OrElse (IsDBNull(dr.Item("GST Code")) OrElse dr.Item("GST Code").ToString = "") OrElse (IsDBNull(dr.Item("Income Acct")) OrElse dr.Item("Income Acct").ToString = "") Then

                    errorMessage.AppendLine("All Items must have an Item Number, Income Acct and a GST Code. Please update Products and Services prior to Export.")
                    Exit For
                End If
            Next
            descInfo = New GridColumnInfoArgs(GridView1.Columns("Item Number"))
            For i As Integer = 0 To GridView1.RowCount - 1
                ri = New GridDataRowInfo(info, i, 0)
                cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                info.UpdateCellAppearance(cellInfo)
                If cellInfo.Appearance.BackColor = Color.Tomato Then
                    errorMessage.AppendLine("All items must have a Unique Item Number.Please update Products and Services.")
                    Exit For
                End If
            Next
            Dim itmNumber As String = ""

            ' Each visible row's selling price is converted to a Decimal, and every negative price
            ' adds its own line naming the item number.
            For i As Integer = 0 To GridView1.RowCount - 1
                Dim SellPrice As Decimal = Convert.ToDecimal(GridView1.GetRowCellValue(i, "Selling Price").ToString)
                itmNumber = GridView1.GetRowCellValue(i, "Item Number").ToString
                If SellPrice < 0 Then
                    errorMessage.AppendLine("Sell price should be positive amount for Item Number: " & itmNumber)
                End If
            Next

            If (MYOBTaxcodes IsNot Nothing) Then
                Dim strTaxCode As String = ""
                For i As Integer = 0 To GridView1.RowCount - 1
                    strTaxCode = GridView1.GetRowCellValue(i, "GST Code").ToString
                    ' A code counts as unknown only when no MYOB tax code matches it exactly. The
                    ' Contains check keeps each unknown code to a single message line, even if
                    ' many rows use it.
                    If strTaxCode <> "" AndAlso IsNothing(MYOBTaxcodes.Items.FirstOrDefault(Function(r) r.Code = strTaxCode)) Then
                        If Not errorMessage.ToString.Contains("GST Code '" & strTaxCode & "' is not exist in MYOB.") Then
                            errorMessage.AppendLine("GST Code '" & strTaxCode & "' is not exist in MYOB.")
                        End If
                    End If
                Next
            End If
            If (MYOBAccounts IsNot Nothing) Then

                Dim strAccount As String = ""
                For i As Integer = 0 To GridView1.RowCount - 1
                    strAccount = GridView1.GetRowCellValue(i, "Income Acct").ToString
                    ' Income accounts are matched on the MYOB account's DisplayID. As with tax
                    ' codes, each unknown account is reported once.
                    If strAccount <> "" AndAlso IsNothing(MYOBAccounts.Items.FirstOrDefault(Function(r) r.DisplayID = strAccount)) Then
                        If Not errorMessage.ToString.Contains("Income Acct '" & strAccount & "' is not exist in MYOB.") Then
                            errorMessage.AppendLine("Income Acct '" & strAccount & "' is not exist in MYOB.")
                        End If
                    End If
                Next
            End If
        End If
        If rgrpGranular.SelectedIndex = 2 Then
            For Each dr In gridRowsData.ToTable.Rows
                If (IsDBNull(dr.Item("GST Code")) OrElse dr.Item("GST Code").ToString = "") Then
                    errorMessage.AppendLine("All Items must have a GST Code. Please update Products and Services prior to Export.")
                    Exit For
                End If
                If IsDBNull(dr.Item("Co./Last Name")) OrElse dr.Item("Co./Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "" Then
                    errorMessage.AppendLine("All Clients must have a First Name and Last Name.")
                    Exit For
                End If
                If IsDBNull(dr.Item("Salesperson Last Name")) OrElse dr.Item("Salesperson Last Name").ToString = "" OrElse IsDBNull(dr.Item("Salesperson First Name")) OrElse dr.Item("Salesperson First Name").ToString = "" Then
                    errorMessage.AppendLine("All Salespersons must have a First Name and Last Name.")
                    Exit For
                End If
            Next
            If (MYOBTaxcodes IsNot Nothing) Then
                Dim strTaxCode As String = ""
                For i As Integer = 0 To GridView1.RowCount - 1
                    strTaxCode = GridView1.GetRowCellValue(i, "GST Code").ToString
                    If strTaxCode <> "" AndAlso IsNothing(MYOBTaxcodes.Items.FirstOrDefault(Function(r) r.Code = strTaxCode)) Then
                        If Not errorMessage.ToString.Contains("GST Code '" & strTaxCode & "' is not exist in MYOB.") Then
                            errorMessage.AppendLine("GST Code '" & strTaxCode & "' is not exist in MYOB.")
                        End If
                    End If
                Next

            End If
        End If

        If rgrpGranular.SelectedIndex = 3 Then

            For Each dr In gridRowsData.ToTable.Rows
                If IsDBNull(dr.Item("Co./Last Name")) OrElse dr.Item("Co./Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "" Then
                    errorMessage.AppendLine("All Clients must have a First Name and Last Name.")
                    Exit For
                End If
                If IsDBNull(dr.Item("Salesperson Last Name")) OrElse dr.Item("Salesperson Last Name").ToString = "" OrElse IsDBNull(dr.Item("Salesperson First Name")) OrElse dr.Item("Salesperson First Name").ToString = "" Then
                    errorMessage.AppendLine("All Salespersons must have a First Name and Last Name.")
                    Exit For
                End If
            Next

            ' Only row 0's deposit account is read. It must exist in MYOB as a non-header account
            ' that has BankingDetails; otherwise a blank or unmatched value is reported as not
            ' being a bank account.
            If rgrpGranular.SelectedIndex = 3 AndAlso MYOBAccounts IsNot Nothing Then
                Dim DrawingDepositAccount As String = GridView1.GetRowCellValue(0, "Deposit Account No.").ToString
                If DrawingDepositAccount = "" OrElse IsNothing(MYOBAccounts.Items.FirstOrDefault(Function(r) r.DisplayID = DrawingDepositAccount AndAlso Not r.IsHeader AndAlso Not IsNothing(r.BankingDetails))) Then
                    errorMessage.AppendLine("Deposit Account No. '" & DrawingDepositAccount & "' is not a Bank Account No in MYOB. Please change it in Options --> Invoices, before exporting it.")
                End If
            End If
        End If

        If errorMessage.ToString.Trim <> "" Then
            validData = False
            MainForm.HideNewWaitDialog()
            ' The errors follow a fixed heading line, and validData becomes False, so both export
            ' paths stop.
            XtraMessageBox.Show(String.Format("Please fix the following errors.{0}" & errorMessage.ToString.Trim, vbCrLf), "Missing/Invalid Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Return validData
    End Function
    ''' <summary>
    ''' Suggests a name made of a prefix for the record type and a timestamp in yyyyMMdd_HHmmss
    ''' form, so repeated exports don't overwrite each other. It opens in the last folder used. The
    ''' filter is chosen by the extension without regard to case, and an unmatched extension gets no
    ''' filter.
    ''' </summary>
    Private Function GetFileSaveLocation(fileExtension As String) As String
        Dim filename As String
        Select Case rgrpGranular.SelectedIndex
            Case 0
                filename = String.Format("MPCustomers_{0}.{1}", Format(Now, "yyyyMMdd_HHmmss"), fileExtension)
            Case 1
                filename = String.Format("MPItems_{0}.{1}", Format(Now, "yyyyMMdd_HHmmss"), fileExtension)
            Case 2
                filename = String.Format("MPItemSales_{0}.{1}", Format(Now, "yyyyMMdd_HHmmss"), fileExtension)
            Case 3
                filename = String.Format("MPPayments_{0}.{1}", Format(Now, "yyyyMMdd_HHmmss"), fileExtension)
            Case Else
                filename = String.Empty
        End Select

        Dim sfd As New SaveFileDialog

        With sfd
            .DefaultExt = fileExtension
            .FileName = filename
            .InitialDirectory = LastFileSaveLocation()
            .AddExtension = True
            .CheckPathExists = True
            Select Case fileExtension.ToUpper
                Case "TXT"
                    .Filter = "MYOB Format - Plain Text(*.txt)|*.txt"
                    Exit Select
                Case "XLSX"
                    .Filter = "Microsoft Excel  (*.xlsx)|*.xlsx"
                    Exit Select
                Case "CSV"
                    .Filter = "Comma Delimited Text(*.csv)|*.csv"
                    Exit Select
                Case "XLS"
                    .Filter = "Microsoft Excel  (*.xls)|*.xls"
                    Exit Select
            End Select
        End With

        ' Only a confirmed save updates the remembered folder. Cancelling returns an empty string,
        ' which callers treat as "do nothing".
        If sfd.ShowDialog(Me) = DialogResult.OK Then
            _lastFileSaveLocation = My.Computer.FileSystem.GetFileInfo(sfd.FileName).Directory.FullName
            Return sfd.FileName
        Else
            Return ""
        End If
    End Function
    Private Function LastFileSaveLocation() As String
        ' In Visual Basic a Nothing string equals "", so the first call falls back to
        ' DefaultFileSaveLocation.
        If _lastFileSaveLocation = "" Then
            Return My.MyApplication.MPS.DefaultFileSaveLocation
        End If
        Return _lastFileSaveLocation
    End Function
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
        ' Delete removes the selected rows from the bound data, so they drop out of
        ' GetFilteredData and out of any export until GetData reloads them.
        If e.KeyCode = Keys.Delete Then
            GridView1.DeleteSelectedRows()
        End If
    End Sub
    ''' <summary>
    ''' Turns the auto-filter row, the header filter buttons and the filter panel on or off
    ''' together. Any filter applied changes which rows GetFilteredData returns and so which rows
    ''' are exported.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        GridView1.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            GridView1.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            GridView1.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Default
        Else
            GridView1.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            GridView1.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        End If
    End Sub

    ''' <summary>
    ''' The chosen format is stored in the application settings, and btnExport_Click hands it to
    ''' MYOBAPI.DateFormat at export time.
    ''' </summary>
    Private Sub ddExportDateFormat_EditValueChanged(sender As Object, e As EventArgs) Handles ddExportDateFormat.EditValueChanged
        My.MyApplication.MPS.MYOBExportDateFormat = CStr(ddExportDateFormat.EditValue)

    End Sub

    Private Sub MYOBExports_Load(sender As Object, e As EventArgs) Handles Me.Load
        ddExportDateFormat.EditValue = My.MyApplication.MPS.MYOBExportDateFormat

    End Sub
    ''' <summary>
    ''' Copies the rows the view currently shows (filtered, in view order, DataRowCount of them)
    ''' into a new table with the same schema. Exports and checks then work on exactly what the user
    ''' sees. It gives Nothing when nothing is bound.
    ''' </summary>
    Private Function GetFilteredData(ByVal view As ColumnView) As DataView
        If GridView1.DataSource IsNot Nothing Then

            Dim dt As DataTable = CType(GridView1.DataSource, DataView).Table.Clone()

            For i As Integer = 0 To GridView1.DataRowCount - 1
                dt.ImportRow(GridView1.GetDataRow(i))
            Next

            Return New DataView(dt)

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Closing unbinds the grid, clears MYOBAPI's cached data and resets the connection flag. The
    ''' next form opened then starts without a session.
    ''' </summary>
    Private Sub MYOBExports_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        GridControl1.DataSource = Nothing
        MPMYOB.MYOBAPI.ClearData()

        MYOBConnected = False
        GC.Collect()

    End Sub
    ''' <summary>
    ''' Shared so it can be assigned to MYOBAPI's notification delegate. Each note replaces the wait
    ''' dialog text.
    ''' </summary>
    Private Shared Sub DisplayMessage(notes As String)
        MainForm.ShowNewWaitDialog(notes)
    End Sub

    ''' <summary>
    ''' Once a picker differs from the loaded date, the caption turns red and MYOB export is
    ''' disabled until GetData runs. The Or on the red caption keeps the stale state even if the
    ''' date is changed back.
    ''' </summary>
    Private Sub dteFrom_Validating(sender As Object, e As CancelEventArgs) Handles dteFrom.Validating
        If dteFrom.DateTime <> FromDate Or btnGetData.ForeColor = Color.Red Then
            btnGetData.ForeColor = Color.Red
            btnMYOB.Enabled = False

        Else
            btnGetData.ForeColor = Color.Black
            btnMYOB.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same rule for the To date: once the caption is red, it stays red until data is reloaded.
    ''' </summary>
    Private Sub dteTo_Validating(sender As Object, e As CancelEventArgs) Handles dteTo.Validating
        If dteTo.DateTime <> ToDate Or btnGetData.ForeColor = Color.Red Then
            btnGetData.ForeColor = Color.Red
            btnMYOB.Enabled = False

        Else
            btnGetData.ForeColor = Color.Black
            btnMYOB.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Item numbers are compared as numbers, so "9" sorts before "10" (9 &lt; 10), whereas text
    ''' order would put "10" first. Text that doesn't parse becomes 0, so such item numbers compare
    ''' equal to each other and to "0".
    ''' </summary>
    Private Sub GridView1_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles GridView1.CustomColumnSort
        If rgrpGranular.SelectedIndex = 1 Then

            If e.Column.FieldName.ToLower = "item number" Then
                e.Handled = True
                Dim v1 As Double = 0
                Dim v2 As Double = 0
                Dim val As String = ""

                If e.Value1 IsNot Nothing Then
                    val = e.Value1.ToString()
                End If
                Double.TryParse(val, v1)
                If e.Value2 IsNot Nothing Then
                    val = e.Value2.ToString()
                End If
                Double.TryParse(val, v2)


                e.Result = Comparer.Default.Compare(v1, v2)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a printable list of only the bad rows, with a numbered summary of the distinct
    ''' problems in the page header. The rows are copied into an empty table with the same columns,
    ''' and the grid is bound to that table. A print preview is shown, and GetData then restores the
    ''' full data set. If no row is bad, the user is told to go ahead and export.
    ''' </summary>
    Private Sub btnErrorReport_Click(sender As Object, e As EventArgs) Handles btnErrorReport.Click
        If GridView1.RowCount > 0 Then

            Dim mysourceDt As DataTable = CType(GridView1.DataSource, DataView).Table.Clone()
            errorDataView = New DataView(mysourceDt)

            Dim info As GridViewInfo = CType(GridView1.GetViewInfo(), GridViewInfo)
            Dim ri As GridDataRowInfo = Nothing
            Dim cellInfo As GridCellInfo = Nothing
            Dim descInfo As GridColumnInfoArgs = Nothing
            ' Holds the view row indexes already copied, so a row with several problems appears
            ' only once, under the first check that caught it.
            Dim foundError As ArrayList = New ArrayList()
            Dim dr As DataRow = Nothing
            dataErrorCount = 0
            dataErrors.Clear()

            If rgrpGranular.SelectedIndex = 0 Then
                For i As Integer = 0 To GridView1.RowCount - 1
                    dr = GridView1.GetDataRow(i)
                    If (IsDBNull(dr.Item("Card ID")) OrElse dr.Item("Card ID").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            ' Each kind of problem is numbered the first time it occurs, so
                            ' dataErrors lists distinct problems rather than one line per row.
                            If dataErrors.ToString.Contains("Client ID is empty.") Then
                                Continue For
                            Else
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Client ID is empty.")
                            End If
                            Continue For
                        End If
                    End If
                    If (IsDBNull(dr.Item("Last Name")) OrElse dr.Item("Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "") Then

                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("LastName/FirstName is empty.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". LastName/FirstName is empty.")
                            End If

                        End If
                    End If

                Next
                descInfo = New GridColumnInfoArgs(GridView1.Columns("Card ID"))
                For i As Integer = 0 To GridView1.RowCount - 1
                    ri = New GridDataRowInfo(info, i, 0)
                    cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                    info.UpdateCellAppearance(cellInfo)
                    ' Blank IDs also turn Tomato through their empty-value rule, so the non-empty
                    ' test keeps only the cells that are real duplicates.
                    If cellInfo.Appearance.BackColor = Color.Tomato AndAlso GridView1.GetRowCellValue(i, "Card ID").ToString <> "" AndAlso Not foundError.Contains(i) Then
                        mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                        If Not dataErrors.ToString.Contains("Duplicate Client ID exists.") Then
                            dataErrorCount += 1
                            dataErrors.AppendLine(dataErrorCount.ToString + ". Duplicate Client ID exists.")
                        End If

                    End If
                Next
            End If

            If rgrpGranular.SelectedIndex = 1 Then
                For i As Integer = 0 To GridView1.RowCount - 1
                    dr = GridView1.GetDataRow(i)
                    If (IsDBNull(dr.Item("Item Number")) OrElse dr.Item("Item Number").ToString = "") OrElse (IsDBNull(dr.Item("GST Code")) OrElse dr.Item("GST Code").ToString = "") OrElse (IsDBNull(dr.Item("Income Acct")) OrElse dr.Item("Income Acct").ToString = "") Then

                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("Item Number/GST Code/Income Acct is empty.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Item Number/GST Code/Income Acct is empty.")
                            End If
                        End If
                    End If
                Next

                descInfo = New GridColumnInfoArgs(GridView1.Columns("Item Number"))
                For i As Integer = 0 To GridView1.RowCount - 1
                    ri = New GridDataRowInfo(info, i, 0)
                    cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                    info.UpdateCellAppearance(cellInfo)
                    If cellInfo.Appearance.BackColor = Color.Tomato AndAlso GridView1.GetRowCellValue(i, "Item Number").ToString <> "" AndAlso Not foundError.Contains(i) Then
                        mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                        foundError.Add(i)
                        If Not dataErrors.ToString.Contains("Duplicate Item Number exists.") Then
                            dataErrorCount += 1
                            dataErrors.AppendLine(dataErrorCount.ToString + ". Duplicate Item Number exists.")
                        End If

                    End If
                Next
                ' Negative prices are read from the cell values. The view-info built here is not
                ' used in the test.
                descInfo = New GridColumnInfoArgs(GridView1.Columns("Selling Price"))
                For i As Integer = 0 To GridView1.RowCount - 1
                    ri = New GridDataRowInfo(info, i, 0)
                    cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                    info.UpdateCellAppearance(cellInfo)

                    If Convert.ToDecimal(GridView1.GetRowCellValue(i, "Selling Price").ToString) < 0 AndAlso Not foundError.Contains(i) Then
                        mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                        foundError.Add(i)

                        If Not dataErrors.ToString.Contains("Selling Price is negative.") Then
                            dataErrorCount += 1
                            dataErrors.AppendLine(dataErrorCount.ToString + ". Selling Price is negative.")
                        End If
                    End If
                Next
                If (MYOBTaxcodes IsNot Nothing) Then
                    Dim strTaxCode As String = ""
                    descInfo = New GridColumnInfoArgs(GridView1.Columns("GST Code"))
                    For i As Integer = 0 To GridView1.RowCount - 1
                        ri = New GridDataRowInfo(info, i, 0)
                        cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                        info.UpdateCellAppearance(cellInfo)
                        strTaxCode = GridView1.GetRowCellValue(i, "GST Code").ToString
                        If strTaxCode <> "" AndAlso IsNothing(MYOBTaxcodes.Items.FirstOrDefault(Function(r) r.Code = strTaxCode)) AndAlso Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("GST Code is not exist in MYOB.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". GST Code is not exist in MYOB.")
                            End If
                        End If
                    Next

                End If
                If (MYOBAccounts IsNot Nothing) Then

                    Dim strAccount As String = ""
                    descInfo = New GridColumnInfoArgs(GridView1.Columns("Income Acct"))
                    For i As Integer = 0 To GridView1.RowCount - 1
                        ri = New GridDataRowInfo(info, i, 0)
                        cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                        info.UpdateCellAppearance(cellInfo)
                        strAccount = GridView1.GetRowCellValue(i, "Income Acct").ToString
                        If strAccount <> "" AndAlso IsNothing(MYOBAccounts.Items.FirstOrDefault(Function(r) r.DisplayID = strAccount)) AndAlso Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("Income Acct is not exist in MYOB.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Income Acct is not exist in MYOB.")
                            End If
                        End If
                    Next

                End If
            End If
            If rgrpGranular.SelectedIndex = 2 Then

                For i As Integer = 0 To GridView1.RowCount - 1
                    dr = GridView1.GetDataRow(i)
                    If (IsDBNull(dr.Item("GST Code")) OrElse dr.Item("GST Code").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If dataErrors.ToString.Contains("GST Code is empty.") Then
                                Continue For
                            Else

                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". GST Code is empty.")
                            End If
                            Continue For
                        End If
                    End If

                    If (IsDBNull(dr.Item("Co./Last Name")) OrElse dr.Item("Co./Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If dataErrors.ToString.Contains("Co./Last Name or First Name is empty.") Then
                                Continue For
                            Else
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Co./Last Name or First Name is empty.")

                            End If
                            Continue For
                        End If

                    End If
                    If (IsDBNull(dr.Item("Salesperson Last Name")) OrElse dr.Item("Salesperson Last Name").ToString = "" OrElse IsDBNull(dr.Item("Salesperson First Name")) OrElse dr.Item("Salesperson First Name").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("Salesperson LastName or FirstName is empty.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Salesperson LastName or FirstName is empty.")
                            End If

                        End If
                    End If
                Next

                If (MYOBTaxcodes IsNot Nothing) Then
                    Dim strTaxCode As String = ""
                    descInfo = New GridColumnInfoArgs(GridView1.Columns("GST Code"))
                    For i As Integer = 0 To GridView1.RowCount - 1
                        ri = New GridDataRowInfo(info, i, 0)
                        cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                        info.UpdateCellAppearance(cellInfo)
                        strTaxCode = GridView1.GetRowCellValue(i, "GST Code").ToString
                        If strTaxCode <> "" AndAlso IsNothing(MYOBTaxcodes.Items.FirstOrDefault(Function(r) r.Code = strTaxCode)) AndAlso Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(CType(GridView1.GetRow(i), System.Data.DataRowView).Row.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("GST Code is not exist in MYOB.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". GST Code is not exist in MYOB.")
                            End If
                        End If
                    Next
                End If


            End If
            If rgrpGranular.SelectedIndex = 3 Then
                For i As Integer = 0 To GridView1.RowCount - 1
                    dr = GridView1.GetDataRow(i)
                    If (IsDBNull(dr.Item("Co./Last Name")) OrElse dr.Item("Co./Last Name").ToString = "" OrElse IsDBNull(dr.Item("First Name")) OrElse dr.Item("First Name").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If dataErrors.ToString.Contains("Co./Last Name or First Name is empty.") Then
                                Continue For
                            Else

                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Co./Last Name or First Name is empty.")
                            End If
                            Continue For
                        End If
                    End If
                    If (IsDBNull(dr.Item("Salesperson Last Name")) OrElse dr.Item("Salesperson Last Name").ToString = "" OrElse IsDBNull(dr.Item("Salesperson First Name")) OrElse dr.Item("Salesperson First Name").ToString = "") Then
                        If Not foundError.Contains(i) Then
                            mysourceDt.Rows.Add(dr.ItemArray)
                            foundError.Add(i)
                            If Not dataErrors.ToString.Contains("Salesperson LastName or FirstName is empty.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Salesperson LastName or FirstName is empty.")
                            End If

                        End If
                    End If
                Next

                ' Only the first row's deposit account is checked; if it fails, row 0 stands for
                ' the problem in the report.
                If (MYOBAccounts IsNot Nothing) Then
                    descInfo = New GridColumnInfoArgs(GridView1.Columns("Deposit Account No."))
                    ri = New GridDataRowInfo(info, 0, 0)
                    cellInfo = New GridCellInfo(descInfo, ri, Rectangle.Empty)
                    info.UpdateCellAppearance(cellInfo)
                    Dim DrawingDepositAccount As String = GridView1.GetRowCellValue(0, "Deposit Account No.").ToString
                    If DrawingDepositAccount = "" OrElse IsNothing(MYOBAccounts.Items.FirstOrDefault(Function(r) r.DisplayID = DrawingDepositAccount AndAlso Not r.IsHeader AndAlso Not IsNothing(r.BankingDetails))) Then
                        If Not foundError.Contains(0) Then
                            mysourceDt.Rows.Add(CType(GridView1.GetRow(0), System.Data.DataRowView).Row.ItemArray)
                            foundError.Add(0)
                            If Not dataErrors.ToString.Contains("Deposit Account No. is not a Bank Account No in MYOB.") Then
                                dataErrorCount += 1
                                dataErrors.AppendLine(dataErrorCount.ToString + ". Deposit Account No. is not a Bank Account No in MYOB.")
                            End If
                        End If
                    End If
                End If
            End If

            ' With no bad rows the grid is left as it was and the report ends here.
            If mysourceDt.Rows.Count <= 0 Then
                XtraMessageBox.Show("No errors exist in the Data, Export to MYOB now.", "No Errors", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            GridControl1.DataSource = mysourceDt


            ' Columns whose names end in GUID are hidden while the preview is built, then shown
            ' again afterwards, so the grid's layout is unchanged once the report closes.
            For Each col As GridColumn In GridView1.Columns
                If col.Name.ToUpper.EndsWith("GUID") Then
                    col.Visible = False
                End If
            Next

            ' The preview needs the DevExpress printing system. Without it, a resource message is
            ' shown instead.
            If GridControl1.IsPrintingAvailable Then
                GetLink().ShowRibbonPreview(DirectCast(Me.LookAndFeel, UserLookAndFeel))
            Else
                XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            For Each col As GridColumn In GridView1.Columns
                If col.Name.ToUpper.EndsWith("GUID") Then
                    col.Visible = True
                End If
            Next


            ' Rebinds the original data and rules in place of the error-only table.
            GetData()

        End If

    End Sub
    ''' <summary>
    ''' Builds a printable document from the grid on landscape A4 with 25-unit margins on every side
    ''' (System.Drawing margins are in hundredths of an inch). It attaches the error-summary header
    ''' and the page-number footer, and creates the document before returning it, so the preview
    ''' shows finished pages.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim printingSystem As New PrintingSystem()
        Dim link As New PrintableComponentLink(printingSystem)
        link.Component = GridControl1
        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        link.PaperKind = System.Drawing.Printing.PaperKind.A4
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
    ''' <summary>
    ''' Draws a centred bold title in a band 50 units high, then the numbered error list,
    ''' left-aligned. The list's area is 30 units high for each distinct error, so three errors give
    ''' 90 units. The leading line break moves the list below the title line.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim text As String = "Fix the following errors before exporting to MYOB"
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(text, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Near)
        e.Graph.Font = New Font("Tahoma", 10, FontStyle.Regular)
        r = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30 * dataErrorCount)
        e.Graph.DrawString(Environment.NewLine & dataErrors.ToString.Trim, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    'This event handler demonstrates actions at the Report's MarginalFooter Area creation
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        ' The page counter is filled in with the current and total page numbers and right-aligned.
        ' A second brick prints the date and time on the left. Both use AutoWidth, so the
        ' zero-width rectangle only gives them their height.
        Dim text As String = "Page {0} of {1}"
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        Dim r = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, text, Color.Black, r, BorderSide.None)
        pageInfoBrick.Alignment = BrickAlignment.Far

        pageInfoBrick.AutoWidth = True
        Dim pageInfoBrickc = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, BorderSide.None)

        pageInfoBrickc.Alignment = BrickAlignment.Near
        pageInfoBrickc.AutoWidth = True
    End Sub
End Class
End Namespace
