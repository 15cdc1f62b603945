' Handles the transaction report form's Excel export, print, print preview, date grouping, detail
' expand/collapse and layout reset, all keyed on rbTransactionDate: 0 shows invoices with payment
' details, 1 shows payments with invoice details, and 2 shows an extended list. Export and
' printing ask the user what to output through TransactionReportExportOptions and keep the answer
' in the shared viewToExport field. They then point grdTransactions.MainView and DataMember at the
' matching view and TransactionList table, and put the view back afterwards. The grouping buttons
' all go through SetGroupInterval, and the week-grouping handlers share FirstDateInWeek. Changing
' rbTransactionDate rebuilds the detail level tree before LoadData runs.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.Export
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports vellaLix.MPPresenter
Imports System.Windows.Forms
Imports vellaLix.MPPresenter.ApplicationEnums

Namespace vellaLix.UI
Partial Public Class TransactionReport
    Inherits DevExpress.XtraEditors.XtraForm
    Implements ITransactions

#Region " Print, Print Preview & Save "

    ''' <summary>
    ''' Asks what to export, then writes one sheet to Excel through MainForm.ExportReportToExcel.
    ''' The sheet comes from the master view, from the detail view bound for this export only, or,
    ''' in mode 2, from the extended list.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As System.EventArgs) Handles btnExcel.Click
        Dim fileName As String
        Dim excelExportOptions As XlsxExportOptionsEx

        'Identify the selection
        GetViewToExport()

        If Not IsNothing(viewToExport) Then

            ' The file name carries both ends of the selected range in yyyyMMdd form, so each
            ' exported period gets its own name.
            fileName = "Transactions_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd")
            excelExportOptions = New XlsxExportOptionsEx()
            ' Text mode writes the cells' display text, and WYSIWYG exports the view as it is laid
            ' out on screen, with its grouping and formatting.
            excelExportOptions.TextExportMode = TextExportMode.Text
            excelExportOptions.ExportType = DevExpress.Export.ExportType.WYSIWYG
            Select Case rbTransactionDate.EditValue
                Case 0
                    Select Case viewToExport
                        ' ReportHeader is what GetViewToExport sets when the options dialog is
                        ' cancelled, so nothing is exported.
                        Case ApplicationEnums.DataToExport.ReportHeader
                            'do nothing

                        Case ApplicationEnums.DataToExport.Invoices
                            excelExportOptions.SheetName = "Invoices"
                            MainForm.ExportReportToExcel(gvInvoices, fileName, excelExportOptions)

                        Case ApplicationEnums.DataToExport.Payments
                            ' TransactionList keeps the master rows in table 0 and the detail rows
                            ' in table 1. With only one table there are no payments to export.
                            If TransactionList.Tables.Count = 1 Then
                                XtraMessageBox.Show("No Payments to Export", "Transaction Report", MessageBoxButtons.OK, MessageBoxIcon.Information)


                            Else
                                ' The payment detail view is not the grid's main view, so it is
                                ' made the main view and bound to table 1 for the export only.
                                ' Afterwards the invoice view and table 0 are put back, so the
                                ' screen shows what it showed before.
                                grdTransactions.MainView = gvInvoicePayments
                                grdTransactions.DataMember = TransactionList.Tables(1).TableName
                                excelExportOptions.SheetName = "Payments"
                                MainForm.ExportReportToExcel(gvInvoicePayments, fileName, excelExportOptions)
                                grdTransactions.MainView = gvInvoices
                                grdTransactions.DataMember = TransactionList.Tables(0).TableName
                            End If

                    End Select
                ' Payments-first mode works like mode 0 with the roles swapped: payments are the
                ' master, and invoices come from table 1.
                Case 1
                    Select Case viewToExport
                        Case ApplicationEnums.DataToExport.ReportHeader
                            'do nothing

                        Case ApplicationEnums.DataToExport.Payments
                            excelExportOptions.SheetName = "Payments"
                            MainForm.ExportReportToExcel(gvPayments, fileName, excelExportOptions)

                        Case ApplicationEnums.DataToExport.Invoices
                            If TransactionList.Tables.Count = 1 Then
                                XtraMessageBox.Show("No Invoices to Export", "Transaction Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                grdTransactions.MainView = gvPaymentInvoices
                                grdTransactions.DataMember = TransactionList.Tables(1).TableName
                                excelExportOptions.SheetName = "Invoices"
                                MainForm.ExportReportToExcel(gvPaymentInvoices, fileName, excelExportOptions)
                                grdTransactions.MainView = gvPayments
                                grdTransactions.DataMember = TransactionList.Tables(0).TableName
                            End If
                    End Select

                ' Mode 2 does not look at which data was chosen. It binds the extended list view
                ' to table 0 and exports it, and leaves that view as the main view.
                Case 2
                    grdTransactions.MainView = gvExtendedTransactionList
                    grdTransactions.DataMember = TransactionList.Tables(0).TableName
                    excelExportOptions.SheetName = "All Transactions"
                    MainForm.ExportReportToExcel(gvExtendedTransactionList, fileName, excelExportOptions)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Shows the export options dialog modally. OK stores the dialog's Export() choice in
    ''' viewToExport, and any other result stores ReportHeader, which export and printing treat as
    ''' "nothing to output".
    ''' </summary>
    Private Sub GetViewToExport()

        Dim frmExportOptions As TransactionReportExportOptions

        frmExportOptions = New TransactionReportExportOptions()
        If frmExportOptions.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            viewToExport = frmExportOptions.Export()
        Else
            viewToExport = ApplicationEnums.DataToExport.ReportHeader
        End If

    End Sub

#End Region

#Region " Grouping "
    ''' <summary>
    ''' Binds the locations lookup: the first column is hidden, Location is shown and LocationID
    ''' becomes the edit value.
    ''' </summary>
    Public WriteOnly Property LocationList() As XPCollection(Of vellaLix.Data.Locations) Implements ITransactions.LocationList
        Set(ByVal value As XPCollection(Of vellaLix.Data.Locations))

            With ddLocations
                .DataSource = value
                .Columns(0).Visible = False
                .DisplayMember = "Location"
                .ValueMember = "LocationID"
                .ShowHeader = False
            End With

        End Set
    End Property

    ''' <summary>
    ''' Columns(0) is read before the data source is assigned, so the practitioners lookup needs at
    ''' least one column defined already. UserFirstLastName is displayed and UserID is returned.
    ''' </summary>
    Public WriteOnly Property PractitionerList() As XPView Implements ITransactions.PractitionerList
        Set(ByVal value As XPView)

            With ddPractitioners
                .Columns(0).Visible = False
                .DataSource = value
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
                .ShowHeader = False
            End With

        End Set
    End Property

    Private Sub SimpleButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupByMonth.Click
        SetGroupInterval(GroupByType.Month)
    End Sub

    ''' <summary>
    ''' Groups the current master view's date column by the requested interval: InvoiceDate in mode
    ''' 0, GLTransactionDateTime in mode 1. Mode 2 is ignored. The column becomes the first grouping
    ''' level. None clears all grouping and resets every column's interval and sort mode instead.
    ''' </summary>
    Private Sub SetGroupInterval(ByVal GroupType As GroupByType)

        Dim index As Integer

        Select Case CInt(rbTransactionDate.EditValue)
            Case 0
                ' The index is looked up by field name, so renaming the InvoiceDate column in the
                ' designer would break grouping here.
                index = gvInvoices.Columns.IndexOf(gvInvoices.Columns("InvoiceDate"))
                Select Case GroupType
                    Case GroupByType.Month
                        gvInvoices.Columns(index).GroupInterval = ColumnGroupInterval.DateMonth
                    Case GroupByType.Year
                        gvInvoices.Columns(index).GroupInterval = ColumnGroupInterval.DateYear
                    Case GroupByType.DateRange
                        gvInvoices.Columns(index).GroupInterval = ColumnGroupInterval.Date
                    Case GroupByType.Week
                        ' Week grouping uses the Alphabetical interval as a marker.
                        ' gvTransactions_CustomDrawGroupRow rewrites the group caption only for
                        ' date columns grouped this way.
                        gvInvoices.Columns(index).GroupInterval = ColumnGroupInterval.Alphabetical
                    Case GroupByType.None
                        ' Exit Sub keeps the code below from setting GroupIndex again, which would
                        ' group the column straight after it was ungrouped.
                        gvInvoices.ClearGrouping()
                        For Each Column As GridColumn In gvInvoices.Columns
                            Column.GroupInterval = ColumnGroupInterval.Default
                            Column.SortMode = ColumnSortMode.Default
                        Next
                        Exit Sub
                End Select
                ' GroupIndex 0 places this column first in the grouping order, ahead of any
                ' columns the user grouped by hand.
                gvInvoices.Columns(index).GroupIndex = 0

            Case 1
                ' Payments are grouped on their general-ledger transaction date rather than on a
                ' payment date column.
                index = gvPayments.Columns.IndexOf(gvPayments.Columns("GLTransactionDateTime"))
                Select Case GroupType
                    Case GroupByType.Month
                        gvPayments.Columns(index).GroupInterval = ColumnGroupInterval.DateMonth
                    Case GroupByType.Year
                        gvPayments.Columns(index).GroupInterval = ColumnGroupInterval.DateYear
                    Case GroupByType.DateRange
                        gvPayments.Columns(index).GroupInterval = ColumnGroupInterval.Date
                    Case GroupByType.Week
                        gvPayments.Columns(index).GroupInterval = ColumnGroupInterval.Alphabetical
                    Case GroupByType.None
                        gvPayments.ClearGrouping()
                        For Each Column As GridColumn In gvPayments.Columns
                            Column.GroupInterval = ColumnGroupInterval.Default
                            Column.SortMode = ColumnSortMode.Default
                        Next
                        Exit Sub

                End Select

                gvPayments.Columns(index).GroupIndex = 0
        End Select

    End Sub

    Private Sub btnGroupByYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupByYear.Click
        SetGroupInterval(GroupByType.Year)
    End Sub

    Private Sub btnClearGrouping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearGrouping.Click
        SetGroupInterval(GroupByType.None)
    End Sub

    Private Sub btnGroupByRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupByDate.Click
        SetGroupInterval(GroupByType.DateRange)
    End Sub

    ' Sort the week after the Custom Column Group
    Private Sub gvTransactions_CustomColumnGroup(ByVal sender As Object,
                                                 ByVal e As CustomColumnSortEventArgs) _
                                                Handles gvInvoices.CustomColumnGroup,
                                            gvPayments.CustomColumnGroup,
                                            gvInvoices.CustomColumnSort,
                                            gvPayments.CustomColumnSort
        ' Compares two date values by week so that rows in the same Monday-to-Sunday week group
        ' together and weeks sort in ascending order. A Wednesday and the following Sunday both
        ' reduce to the same Monday and give 0. The next Monday gives 1 when compared against
        ' either of them.
        If e.Column.FieldName = "InvoiceDate" Or e.Column.FieldName = "PaymentDate" Then
            Try
                ' Get the dates
                Dim date1 As DateTime
                Dim date2 As DateTime
                Try
                    ' A value that can't be cast to DateTime becomes Nothing, which is
                    ' DateTime.MinValue, so such values compare equal to each other and sort
                    ' before real dates.
                    date1 = CType(e.Value1, DateTime)
                Catch ex As Exception
                    date1 = Nothing
                End Try

                Try
                    date2 = CType(e.Value2, DateTime)
                Catch ex As Exception
                    date2 = Nothing
                End Try

                ' Identical dates need no week arithmetic.
                If date1 = date2 Then
                    e.Result = 0
                Else
                    ' Both dates are reduced to their Monday before the comparison.
                    date1 = FirstDateInWeek(date1)
                    date2 = FirstDateInWeek(date2)

                    If date1 = date2 Then
                        e.Result = 0
                    ElseIf date1 > date2 Then
                        e.Result = 1
                    Else
                        e.Result = -1
                    End If
                End If

            Catch ex As Exception
                ' On any other failure the first value is treated as the larger, so the comparison
                ' still returns a result.
                e.Result = 1
            End Try
            ' Handled makes the grid use this result instead of its own date comparison, for both
            ' grouping and sorting.
            e.Handled = True
        End If

    End Sub

    Private Sub gvTransactions_CustomDrawGroupRow(ByVal sender As Object,
                                                  ByVal e As RowObjectCustomDrawEventArgs) _
                                                 Handles gvInvoices.CustomDrawGroupRow, gvPayments.CustomDrawGroupRow
        Dim info As GridGroupRowInfo = CType(e.Info, GridGroupRowInfo)
        ' Only date columns carrying the week marker interval get their caption replaced. Other
        ' groupings keep the grid's own text.
        If Not info Is Nothing AndAlso (info.Column.FieldName = "InvoiceDate" Or
                                        info.Column.FieldName = "PaymentDate") AndAlso
                                        info.Column.GroupInterval = ColumnGroupInterval.Alphabetical Then

            Dim aGroupDate As Date = CType(gvInvoices.GetGroupRowValue(info.RowHandle),
                Date)

            ' The group value is moved back to the Monday of its week, so a group whose value
            ' falls on a Thursday is labelled with the Monday three days earlier.
            aGroupDate = FirstDateInWeek(aGroupDate)
            Dim weekString As String = "Week of " & Format(aGroupDate, "dd/MM/yyyy")

            ' The leading space keeps the summary text from running into the dd/MM/yyyy date.
            Dim groupSummary As String = " " & gvInvoices.GetGroupSummaryText(info.RowHandle)

            ' The caption reads as the field name, then "Week of" and the Monday's date, then the
            ' group summary.
            info.GroupText = info.Column.FieldName & ": " & weekString & groupSummary
        End If

    End Sub

    ' Creating a function to find the date of the first day of a week.
    Private Function FirstDateInWeek(ByVal aDate As Date) As Date

        ' Steps back one day at a time until Monday. Monday returns itself and Sunday moves back
        ' six days. AddDays keeps the time of day. Nothing goes back unchanged, and any exception
        ' also returns Nothing.
        Try
            If aDate = Nothing Then
                Return Nothing
            End If

            While aDate.DayOfWeek <> DayOfWeek.Monday
                aDate = aDate.AddDays(-1)
            End While
            Return aDate
        Catch ex As Exception
            Return Nothing
        End Try


    End Function

    Private Sub btnGroupbyWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupbyWeek.Click
        SetGroupInterval(GroupByType.Week)
    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Previews the report in a ribbon print-preview window that uses the form's look and feel.
    ''' viewToExport is reset before the user is asked again, and a cancelled dialog leaves
    ''' ReportHeader.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click

        If grdTransactions.IsPrintingAvailable Then

            'get the export type with which to setup the ReportHeader
            viewToExport = DataToExport.ReportHeader
            GetViewToExport()
            If Not IsNothing(viewToExport) Then

                'Check the report has been redesigned to 'reflect' the export type
                'get the link for the report with the export type
                Dim printLink As PrintableComponentLink = GetLink()

                If Not IsNothing(printLink) Then
                    'invoke print review to show 'printable report'
                    printLink.ShowRibbonPreview(Me.LookAndFeel)
                End If

            End If
        Else
            ' The message and caption come from the project resources.
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

    End Sub

    ''' <summary>
    ''' Builds a new printing system and link over grdTransactions. It makes the view that matches
    ''' the mode and viewToExport the main view, and generates the document while that view is
    ''' shown. ReportHeader and mode 2 generate nothing, but a link is still returned.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        If IsNothing(viewToExport) Then
            Return Nothing
        Else
            Dim ps As PrintingSystem = New PrintingSystem()
            Dim link As PrintableComponentLink = New PrintableComponentLink(ps)
            link.Component = grdTransactions

            Dim currentView As DevExpress.XtraGrid.Views.Base.BaseView

            ' The current main view is remembered so it can be restored once the document has been
            ' generated.
            currentView = grdTransactions.MainView()

            Select Case rbTransactionDate.EditValue
                Case 0

                    Select Case viewToExport
                        Case ApplicationEnums.DataToExport.ReportHeader
                            'do nothing

                        Case ApplicationEnums.DataToExport.Invoices

                            grdTransactions.MainView = gvInvoices
                            grdTransactions.DataMember = TransactionList.Tables(0).TableName
                            ' The document has to be generated here, while the swapped-in view is
                            ' the main view, because the link prints the grid's current main view.
                            CreateDocument(link)

                        Case ApplicationEnums.DataToExport.Payments

                            grdTransactions.MainView = gvInvoicePayments
                            grdTransactions.DataMember = TransactionList.Tables(1).TableName
                            CreateDocument(link)

                    End Select
                Case 1
                    Select Case viewToExport
                        Case ApplicationEnums.DataToExport.ReportHeader
                            'do nothing

                        Case ApplicationEnums.DataToExport.Payments
                            grdTransactions.MainView = gvPayments
                            grdTransactions.DataMember = TransactionList.Tables(0).TableName
                            CreateDocument(link)

                        Case ApplicationEnums.DataToExport.Invoices
                            grdTransactions.MainView = gvPaymentInvoices
                            grdTransactions.DataMember = TransactionList.Tables(1).TableName
                            CreateDocument(link)

                    End Select

            End Select
            ' Only the main view is put back. DataMember keeps whatever table was bound last.
            grdTransactions.MainView = currentView
            Return link

        End If

    End Function

    ' Subscribe to the CreateReportHeaderArea event at once.
    Private Sub CreateDocument(ByVal link As PrintableComponentLink)
        ' The header and footer handlers are added to this link only. Each GetLink call makes a
        ' new link, so they are not attached twice.
        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' A4 landscape with margins of 25 on each side, which is a quarter of an inch in
        ' System.Drawing.Printing hundredths.
        link.PaperKind = System.Drawing.Printing.PaperKind.A4
        link.Margins.Left = 25
        link.Margins.Right = 25
        link.Margins.Top = 25
        link.Margins.Bottom = 25

        link.Landscape = True

        ' Generating the document raises the header and footer area events, so the handlers must
        ' already be attached.
        link.CreateDocument()

    End Sub

    ''' <summary>
    ''' Opens the printer dialog for the report. The export options dialog is not shown here, so
    ''' printing uses whatever viewToExport the last export or preview left behind.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        If grdTransactions.IsPrintingAvailable Then

            'Check the report has been redesigned to 'reflect' the export type
            'get the link for the report with the export type
            Dim printLink As PrintableComponentLink = GetLink()

            If Not IsNothing(printLink) Then
                'invoke print dialogue to print the report
                printLink.PrintDlg()
            End If

        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

    End Sub

    ' Handles the CreateReportHeaderArea event to add 
    '  custom content into the Report Header.
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Writes a centred title built from "Transaction Report - " and the from and to dates, in
        ' the current culture's short date format. It uses 12pt bold Tahoma across the full page
        ' width in a band 50 units high.
        Dim text1, text2 As String
        text1 = "Transaction Report - "
        text2 = dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r1 As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(text1 & text2, Color.Black, r1, BorderSide.None)

    End Sub


    ''' <summary>
    ''' Puts "Page n of m" at the right and the current date and time at the left of each page
    ''' footer.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim pageFormat As String = "Page {0} of {1}"
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' Zero width together with AutoWidth lets each brick size to its own text. The height is
        ' one line of the default font.
        Dim r As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick1 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageFormat, Color.Black, r, BorderSide.None)
        pageInfoBrick1.Alignment = BrickAlignment.Far
        pageInfoBrick1.AutoWidth = True
        Dim pageInfoBrick2 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, BorderSide.None)
        pageInfoBrick2.Alignment = BrickAlignment.Near
        pageInfoBrick2.AutoWidth = True

    End Sub

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region " Layout "

    ''' <summary>
    ''' Raised when a saved layout's version differs from the view's. Instead of upgrading the
    ''' layout, the stored layouts are deleted.
    ''' </summary>
    Private Sub gvTransactions_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvInvoices.LayoutUpgrade, gvPayments.LayoutUpgrade,
                                                                        gvInvoicePayments.LayoutUpgrade, gvPaymentInvoices.LayoutUpgrade, gvExtendedTransactionList.LayoutUpgrade

        RestoreDefaultLayout()

    End Sub

    ''' <summary>
    ''' When the invoice or payment view has no rows, the empty-rows area shows a plain message in
    ''' place of a blank grid.
    ''' </summary>
    Private Sub gvTransactions_CustomDrawEmptyForeground(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvInvoices.CustomDrawEmptyForeground,
                                                                                                                                        gvPayments.CustomDrawEmptyForeground
        Dim errMessage As String
        Dim info As GridViewInfo
        Dim emptyFont As Font
        Dim emptyRect As Rectangle
        Dim view As GridView

        errMessage = "No data available for the selected timeframe"
        view = CType(sender, GridView)
        info = CType(view.GetViewInfo(), GridViewInfo)
        emptyFont = New Font("Tahoma", 8, FontStyle.Regular)
        emptyRect = info.ViewRects.EmptyRows

        e.Graphics.DrawString(errMessage, emptyFont, System.Drawing.Brushes.Black, emptyRect)

    End Sub

#End Region

    ''' <summary>
    ''' Switching the date basis discards the loaded data and the existing detail levels. It then
    ''' sets the main view, the switch-button text and one detail level for the chosen mode before
    ''' reloading.
    ''' </summary>
    Private Sub rbTransactionDate_EditValueChanged(sender As Object, e As EventArgs) Handles rbTransactionDate.EditValueChanged

        TransactionList = Nothing
        ' Levels are removed from the end so that the indexes still to be removed stay valid.
        For index = Me.grdTransactions.LevelTree.Nodes.Count - 1 To 0 Step -1
            Me.grdTransactions.LevelTree.Nodes.RemoveAt(index)
        Next

        ' All options are made visible first, so that only mode 2 ends up hiding them.
        lcgGroupingOptions.Visibility = LayoutVisibility.Always
        lciSwitchView.Visibility = LayoutVisibility.Always
        lcibtnCollapse.Visibility = LayoutVisibility.Always
        lcibtnExpand.Visibility = LayoutVisibility.Always

        Select Case rbTransactionDate.EditValue
            Case 0
                grdTransactions.MainView = gvInvoices
                btnSwitchView.Text = "Click here to just show Payments for these Invoices"

                LevelName = "Payments"
                Me.grdTransactions.LevelTree.Nodes.Add(LevelName, gvInvoicePayments)
                ' ChildGridLevelName ties the master view's detail to the level named in
                ' LevelName, which is also the name btnExpand uses.
                gvInvoices.ChildGridLevelName = LevelName

            Case 1
                grdTransactions.MainView = gvPayments
                btnSwitchView.Text = "Click here to just show the Invoices for these Payments"

                LevelName = "Invoices"
                Me.grdTransactions.LevelTree.Nodes.Add(LevelName, gvPaymentInvoices)
                gvPayments.ChildGridLevelName = LevelName


            Case 2
                ' Mode 2 has no grouping, switching or expand/collapse, so those controls are
                ' hidden.
                lcgGroupingOptions.Visibility = LayoutVisibility.Never
                lciSwitchView.Visibility = LayoutVisibility.Never
                lcibtnCollapse.Visibility = LayoutVisibility.Never
                lcibtnExpand.Visibility = LayoutVisibility.Never

                grdTransactions.MainView = gvPaymentInvoices

                LevelName = "Invoices and Payments"
                Me.grdTransactions.LevelTree.Nodes.Add(LevelName, gvPaymentInvoices)
                gvPayments.ChildGridLevelName = LevelName

        End Select

        ' With this set, only the levels added above appear as details, not every relation in the
        ' data source.
        grdTransactions.ShowOnlyPredefinedDetails = True

        ' The data is loaded last, after the views and levels are in place to receive it.
        LoadData()

    End Sub

    Private Sub gridview_CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs) Handles gvInvoices.CustomDrawFooterCell,
                                                                                                            gvPayments.CustomDrawFooterCell,
                                                                                                            gvInvoicePayments.CustomDrawFooterCell,
                                                                                                            gvPaymentInvoices.CustomDrawFooterCell

        ' Centres footer summaries in the four views that show footers.
        e.Appearance.TextOptions.HAlignment = HorzAlignment.Center

    End Sub

#Region "Expand / Collapse"

    ''' <summary>
    ''' Expands the detail named like the current level for every data row. BeginUpdate and
    ''' EndUpdate make the grid redraw once. Mode 2 is not handled, and its button is hidden by
    ''' rbTransactionDate_EditValueChanged.
    ''' </summary>
    Private Sub btnExpand_Click(sender As Object, e As EventArgs) Handles btnExpand.Click
        Dim currentCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim view As GridView = Nothing
            Dim masterName As String = ""
            Select Case CInt(rbTransactionDate.EditValue)
                Case 0
                    view = gvInvoices
                    masterName = "Payments"
                Case 1
                    view = gvPayments
                    masterName = "Invoices"

            End Select
            view.BeginUpdate()
            Try
                ' Data row indexes 0 to DataRowCount - 1 double as row handles here.
                For i As Integer = 0 To view.DataRowCount - 1
                    view.SetMasterRowExpanded(i, masterName, True)
                Next
            Finally
                view.EndUpdate()
            End Try

        Finally
            ' The cursor is restored even if the expansion throws.
            Cursor.Current = currentCursor
        End Try



    End Sub

    ''' <summary>
    ''' Collapses every expanded detail of the current master view under a wait cursor. Mode 2's
    ''' button is hidden in the same way.
    ''' </summary>
    Private Sub btnCollapse_Click(sender As Object, e As EventArgs) Handles btnCollapse.Click

        Dim currentCursor As Cursor = Cursor.Current
        Dim view As GridView = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor
            Select Case CInt(rbTransactionDate.EditValue)
                Case 0
                    view = gvInvoices
                Case 1
                    view = gvPayments
            End Select
            view.BeginUpdate()
            view.CollapseAllDetails()

            view.EndUpdate()

        Finally
            Cursor.Current = currentCursor

        End Try

    End Sub
#End Region

    Private Sub btnRestoreDefaultLayout_Click(sender As Object, e As EventArgs) Handles btnRestoreDefaultLayout.Click

        RestoreDefaultLayout()

    End Sub

    ''' <summary>
    ''' Deletes the current user's registry key tree named by regLayoutLocation and sets reset. Any
    ''' exception, including the one DeleteSubKeyTree raises for a missing key, is swallowed, so in
    ''' that case no message appears and reset is left unchanged.
    ''' </summary>
    Private Sub RestoreDefaultLayout()

        Try

            My.Computer.Registry.CurrentUser.DeleteSubKeyTree(regLayoutLocation)
            reset = True
            ' The restored layout takes effect only after the form is opened again.
            XtraMessageBox.Show("Close & re-open the Report to complete restoration of the Default settings", "Reset Default Layout", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
