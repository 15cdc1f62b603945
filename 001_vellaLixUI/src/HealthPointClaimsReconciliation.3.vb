' Runs a Tyro HealthPoint claims report: a user picks a date range and a merchant ID, the
' presenter's query result becomes a DataTable in the form-level DataSet `ds`, and that table is
' bound to the main claims grid. Filter edits turn `btnGo` red until `LoadClaims` runs again and
' sets it back to black. Two row walks over the visible grid rows write reconciliation results to
' the database. `UpdateClaimsWithReconciliationData` expects `ds` to also hold a second table
' keyed by `reftag`. Grid layouts are saved to the registry on close and restored on load.
' Printing and CSV export work from the same grids.
Imports System.IO
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
Partial Public Class HealthPointClaimsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IHealthPointClaimsReconciliation, IReport

    ''' <summary>
    ''' Does nothing unless `ValidateInputs` passes, so no query runs with a missing date, a start
    ''' after the end, or no merchant.
    ''' </summary>
    Private Sub LoadClaims()
        If ValidateInputs() Then
            ' Black marks the shown results as matching the current filters; the edit handlers set
            ' it to red.
            btnGo.Appearance.ForeColor = Color.Black
            Try
                MainForm.ShowNewWaitDialog("Generating report...")

                Dim reader As DevExpress.Xpo.XPDataView = presenter.GetHFClaimsReport(StartDate, EndDate, MerchantID, ChkUnpaidClaims.Checked)
                Dim tb As New DataTableBuilder

                ' Called with the same range and merchant as the report query, before `ds` is
                ' rebuilt.
                MainForm.GetTyroHealthPointReconcilliationDetail(StartDate, EndDate, MerchantID)

                ' Replaces the whole DataSet, so any tables from an earlier load are dropped; the
                ' grid is bound to the new "AppClaims" table by name through `DataMember`.
                ds = New DataSet
                Dim TTDataTable As DataTable = tb.GetDataTable(reader)
                TTDataTable.TableName = "AppClaims"
                ds.Tables.Add(TTDataTable)

                If ds.Tables.Count > 0 Then
                    grdAppClaimReport.DataSource = ds
                    grdAppClaimReport.DataMember = ds.Tables(0).TableName
                    grdAppClaimReport.ForceInitialize()
                End If
                gvAppClaimReport.OptionsView.ShowViewCaption = False
                gvReconciliationClaims.OptionsView.ShowViewCaption = False
                gvReconciliationClaims.OptionsDetail.ShowDetailTabs = False
                gvAppClaimReport.OptionsDetail.ShowDetailTabs = False
                ' Only the detail levels defined on the grid are shown, with their captions and
                ' tabs hidden, so the master rows read as a flat list.
                grdAppClaimReport.ShowOnlyPredefinedDetails = True
            Catch ex As Exception
                ' The wait dialog is hidden before the message box so it cannot cover the error;
                ' `Finally` hides it again on every path.
                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show(String.Format("Error retrieving data.{0}{1}", vbCrLf, ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                MainForm.HideNewWaitDialog()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Builds a "ReconClaims" table with one column per public property of the claim type, named
    ''' and typed after that property. Each claim becomes one row whose values follow the same
    ''' `GetProperties` order, so cells line up with columns. With `addRows` False the result is the
    ''' empty schema; an empty list gives the same result.
    ''' </summary>
    Function GetTableFromClass(ByVal claimList As List(Of TelriRa.claimsreconciliationresponseClaim), Optional ByVal addRows As Boolean = True) As DataTable
        Dim myPropertyInfo() As System.Reflection.PropertyInfo
        myPropertyInfo = GetType(TelriRa.claimsreconciliationresponseClaim).GetProperties()

        Dim DT As New DataTable("ReconClaims")

        For Each propertyInfo As System.Reflection.PropertyInfo In myPropertyInfo
            Dim column As New DataColumn(propertyInfo.Name, propertyInfo.PropertyType)
            DT.Columns.Add(column)
        Next

        If addRows Then
            For Each r As TelriRa.claimsreconciliationresponseClaim In claimList
                ' The array is sized to the property count, e.g. 12 properties give indexes 0 to
                ' 11, one per column.
                Dim rowItems(myPropertyInfo.Length - 1) As Object
                For i As Integer = 0 To myPropertyInfo.Length - 1
                    rowItems(i) = myPropertyInfo(i).GetValue(r)
                Next
                DT.Rows.Add(rowItems)
            Next
        End If

        Return DT
    End Function

#Region "IHealthFundClaimsReport"

    Private Property StartDate As Date
        Get
            Return dteFrom.DateTime
        End Get
        Set(value As Date)
            dteFrom.DateTime = value
        End Set
    End Property

    Private Property EndDate As Date
        Get
            Return dteTo.DateTime
        End Get
        Set(value As Date)
            dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' An `Object` because it is the combo's raw edit value, which is the merchant ID string stored
    ''' in each item.
    ''' </summary>
    Private Property MerchantID() As Object
        Get
            Return ddMerchantID.EditValue
        End Get
        Set(value As Object)
            ddMerchantID.EditValue = value
        End Set
    End Property

    Private Function ValidateInputs() As Boolean
        ' In VB, `Nothing` for a `Date` is `Date.MinValue`, so a cleared date editor fails here.
        ' Checks run in order and only the first failure is shown.
        If StartDate = Nothing OrElse StartDate = Date.MinValue Then
            XtraMessageBox.Show("Report Start date is not defined", "Invalid Start Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf EndDate = Nothing OrElse EndDate = Date.MinValue Then
            XtraMessageBox.Show("Report End date is not defined", "Invalid End Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf StartDate > EndDate Then
            XtraMessageBox.Show("Report Start date should not greater than End date", "Invalid Dates Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf MerchantID Is Nothing OrElse String.IsNullOrEmpty(MerchantID) Then
            XtraMessageBox.Show("Merchant ID must be selected", "No Merchant ID Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub HealthPointClaimsReconciliation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saves each view's layout under its own registry key; `Load` restores these keys the next
        ' time the form opens.
        Me.gvAppClaimReport.SaveLayoutToRegistry(regKeyHealthFundClaimsReport_Left)
        Me.gvNonexistentClaimsReport.SaveLayoutToRegistry(regKeyHealthFundClaimsReport_Right)
    End Sub

    Private Sub HealthPointClaimsReconciliation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not LoadMerchantIDs() Then
            ' The form cannot close while `Load` is still running, so `Close` is queued with
            ' `BeginInvoke` and runs after `Load` returns, with `Cancel` as the result.
            XtraMessageBox.Show("No Tyro Merchant ID available on this system" & vbCrLf & "Please enter the Tyro Merchant ID and pair your computer via the Tyro Control Panel applet.", "Merchant ID not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf Me.Close))
        Else
            ddMerchantID.EditValue = My.MyApplication.MPS.TyroMerchantID
        End If
        ' Defaults the range to the last seven days, e.g. a from date seven days back and a to
        ' date of today.
        dteFrom.DateTime = DateAdd(Microsoft.VisualBasic.DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today

        ' The layout the form was built with is saved to a "Temp" key before the user's saved
        ' layout is restored over it.
        gvAppClaimReport.SaveLayoutToRegistry(regKeyHealthFundClaimsReport_Left & "Temp")
        gvAppClaimReport.RestoreLayoutFromRegistry(regKeyHealthFundClaimsReport_Left)

        gvNonexistentClaimsReport.SaveLayoutToRegistry(regKeyHealthFundClaimsReport_Right & "Temp")
        gvNonexistentClaimsReport.RestoreLayoutFromRegistry(regKeyHealthFundClaimsReport_Right)

        ' `UpdateRequired` is set by the `LayoutUpgrade` handler during a restore, and the code
        ' then reloads the designer layout from the "Temp" keys in place of the user's.
        If UpdateRequired Then
            gvNonexistentClaimsReport.RestoreLayoutFromRegistry(regKeyHealthFundClaimsReport_Right & "Temp")
            gvAppClaimReport.RestoreLayoutFromRegistry(regKeyHealthFundClaimsReport_Left & "Temp")
        End If
        ' The location and practitioner columns use editors from the main form's shared
        ' repository, looked up by name, so IDs show with the shared lookup editors.
        grdAppClaimReport.ExternalRepository = MainForm.mpPersistentRepository
        colLocationID.ColumnEdit = grdAppClaimReport.ExternalRepository.Items("ddLocationsAll")
        colPractitionerID.ColumnEdit = grdAppClaimReport.ExternalRepository.Items("ddUsersAll")
        btnCreatePayments.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns False only when the business merchant ID is empty, leaving the combo empty.
    ''' Otherwise the first item is the business ID labelled "Default", followed by one item per
    ''' practitioner who has their own non-empty merchant ID and does not use the business one. Each
    ''' item's value is the bare ID, and its text is "name - (id)".
    ''' </summary>
    Private Function LoadMerchantIDs() As Boolean
        Dim businessMerchant As String = My.MyApplication.MPS.TyroMerchantID
        If String.IsNullOrEmpty(businessMerchant) Then
            Return False
        Else
            ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(String.Format("{0} - ({1})", "Default", businessMerchant), businessMerchant))
            For Each u As Data.Users In My.MyApplication.PractitionerList
                If Not u.UseBusinessTyroMerchantID AndAlso Not String.IsNullOrEmpty(u.UserTyroMerchantID) Then
                    Dim userMerchantID As String = u.UserTyroMerchantID
                    ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(String.Format("{0} - ({1})", u.UserFirstLastName, userMerchantID), userMerchantID))
                End If
            Next

            Return True
        End If
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        If grdAppClaimReport.IsPrintingAvailable Then
            GetLink.ShowRibbonPreview(LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Builds a new printing system and link on each call, with the header and footer handlers
    ''' attached before `CreateDocument` so both bands are drawn into the document.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim ps As PrintingSystem = New PrintingSystem()
        Dim link As PrintableComponentLink = New PrintableComponentLink(ps)

        link.Component = grdAppClaimReport
        AddHandler link.CreateReportHeaderArea, New CreateAreaEventHandler(AddressOf PrintableComponentLink1_CreateReportHeaderArea)
        AddHandler link.CreateMarginalFooterArea, New CreateAreaEventHandler(AddressOf PrintableComponentLink1_CreateMarginalFooterArea)

        link.PaperKind = System.Drawing.Printing.PaperKind.A4
        Dim margins As System.Drawing.Printing.Margins = link.Margins
        margins.Left = 25
        margins.Right = 25
        margins.Top = 25
        margins.Bottom = 25
        link.Landscape = True
        link.CreateDocument()
        Return link
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrintLeft.Click
        If grdAppClaimReport.IsPrintingAvailable Then
            grdAppClaimReport.ShowRibbonPrintPreview()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Draws a centred bold title in a 50-unit band across the full page width. Only the start date
    ''' goes into the title.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim reportHeader As String = "NDIS Report - " + dteFrom.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, r, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim footerText As String = "Page {0} of {1}"

        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' A zero-width rectangle is used because `AutoWidth` sizes each brick to its text; the
        ' page count is aligned far, and the date and time near.
        Dim rec As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfo As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, footerText, Color.Black, rec, BorderSide.None)
        pageInfo.Alignment = BrickAlignment.Far
        pageInfo.AutoWidth = True
        Dim pageInfo2 As PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, rec, BorderSide.None)
        pageInfo2.Alignment = BrickAlignment.Near
        pageInfo2.AutoWidth = True

    End Sub

    ''' <summary>
    ''' Shared by all three views and raised only when a view has no rows to show. It writes the
    ''' message into the view's empty-rows area.
    ''' </summary>
    Private Sub gvEFTReport_CustomDrawEmptyForeground(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvAppClaimReport.CustomDrawEmptyForeground, gvNonexistentClaimsReport.CustomDrawEmptyForeground, gvReconciliationClaims.CustomDrawEmptyForeground
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView
        view = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim msg As String = "No data available for the selected date"
        Dim theView As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = view.GetViewInfo()
        Dim f As New Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
        Dim r As Rectangle = theView.ViewRects.EmptyRows
        e.Graphics.DrawString(msg, f, Brushes.Black, r)
    End Sub

    Private Sub btnCSV_Click(sender As Object, e As EventArgs) Handles btnCSV.Click
        ' The file name carries both dates as yyyyMMdd, giving "Tyro_ClaimsReport_<from>_<to>".
        ExportReportToCSV(grdAppClaimReport.DefaultView, String.Format("Tyro_ClaimsReport_{0}_{1}", Format(dteFrom.DateTime, "yyyyMMdd"), Format(dteTo.DateTime, "yyyyMMdd")))
    End Sub

    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade
        UpdateRequired = True
    End Sub

    ''' <summary>
    ''' With the filter option on, the auto-filter row, smart-tag header buttons and default filter
    ''' panel show. With it off, the auto-filter row is hidden and the filter panel never shows.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        gvAppClaimReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvAppClaimReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
            gvAppClaimReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvAppClaimReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvAppClaimReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

#End Region

#Region "IReport"

    Public ReadOnly Property UserID As Integer Implements IReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    ''' <summary>
    ''' Requires `InitialiseFlyout` to have run first, since `_fp` is created there.
    ''' </summary>
    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' Creates the warning flyout, anchors it to the layout control, adds it to the form's controls
    ''' and starts it hidden.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    ''' <summary>
    ''' Shared so any form can export a grid view. The path is rebuilt from the chosen folder and
    ''' the bare file name, so the file always gets a .csv extension; e.g. "claims.txt" is written
    ''' as "claims.csv" in the same folder. Text uses the system default encoding. Errors are shown
    ''' in a message box rather than thrown, and the dialog is disposed on every path.
    ''' </summary>
    Public Shared Sub ExportReportToCSV(ByVal theGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal initialFilename As String)
        Dim Dialog As New SaveFileDialog

        Try
            With Dialog
                .Title = "Save to location..."
                .AddExtension = True
                .DefaultExt = "csv"
                .FileName = initialFilename
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = "Comma Delimited (*.csv)|*.csv"
                If .ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(.FileName) Then
                        theGridView.ExportToCsv(String.Format("{0}\{1}.csv", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), New CsvExportOptions(",", System.Text.Encoding.Default))
                    End If
                End If
            End With
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        Finally
            Dialog.Dispose()
        End Try
    End Sub

    Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IHealthPointClaimsReconciliation.ClientList
        Set(value As ICollection(Of Data.UserVisibleClientList))
            ddClient.DataSource = value

        End Set
    End Property

#End Region

    Private Sub dteFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dteFrom.EditValueChanged
        ' Enables reconcile only for a from date between one month ago and today inclusive, e.g.
        ' ten days back enables it and forty days back disables it. Each date handler overwrites
        ' the other's result, so the date edited last decides.
        btnReconcile.Enabled = (dteFrom.DateTime >= DateAdd(Microsoft.VisualBasic.DateInterval.Month, -1, Today) AndAlso dteFrom.DateTime <= Today)
        btnGo.Appearance.ForeColor = System.Drawing.Color.Red
    End Sub

    Private Sub dteTo_EditValueChanged(sender As Object, e As EventArgs) Handles dteTo.EditValueChanged
        ' Unlike the from date, an end date exactly one month ago is excluded by the strict
        ' comparison.
        btnReconcile.Enabled = (dteTo.DateTime > DateAdd(Microsoft.VisualBasic.DateInterval.Month, -1, Today) AndAlso dteTo.DateTime <= Today)
        btnGo.Appearance.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' Walks visible rows only, so rows hidden by a filter are skipped. Each row with Reconciled
    ''' ticked sets its ledger entry's flag to 1 by `GLGUID`; unticked rows are left unchanged in
    ''' the database.
    ''' </summary>
    Private Sub UpdateReconciled()
        Dim RowHandle As Integer = 0
        Dim Handle = gvAppClaimReport.GetVisibleRowHandle(RowHandle)
        Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

        ' Past the last visible row the grid returns its invalid handle, `Integer.MinValue`, which
        ' ends the loop.
        While Handle <> Integer.MinValue
            If CBool(gvAppClaimReport.GetRowCellValue(Handle, colReconciled)) Then
                uow.ExecuteNonQuery("UPDATE GeneralLedger SET Reconciled = 1 WHERE GLGUID = @p0",
                                    New DevExpress.Xpo.DB.QueryParameterCollection(New DevExpress.Data.Filtering.OperandValue(gvAppClaimReport.GetRowCellValue(Handle, colGLGUID))))
            End If
            RowHandle = gvAppClaimReport.GetNextVisibleRow(RowHandle)
            Handle = gvAppClaimReport.GetVisibleRowHandle(RowHandle)
        End While
    End Sub

    ''' <summary>
    ''' For each ticked visible row, finds the row in `ds.Tables(1)` whose `reftag` matches and
    ''' copies that row's amount, fund, dates, status and text into the claim record. `ds` must
    ''' already hold that second table, or indexing `Tables(1)` fails.
    ''' </summary>
    Private Sub UpdateClaimsWithReconciliationData()
        Dim RowHandle As Integer = 0
        Dim Handle = gvAppClaimReport.GetVisibleRowHandle(RowHandle)
        Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

        While Handle <> Integer.MinValue
            If CBool(gvAppClaimReport.GetRowCellValue(Handle, colReconciled)) Then
                Dim reftag As String = CStr(gvAppClaimReport.GetRowCellValue(Handle, colRefTag))
                Dim tTid As String = ""

                Dim benefitAmount As Decimal, status, transDate, settleDate, text, fid As String
                Dim intPos As Integer = 0

                ' Stops at the first match; duplicate `reftag` values after it are ignored.
                For i As Integer = 0 To ds.Tables(1).Rows.Count - 1
                    tTid = ds.Tables(1).Rows(i).Item("reftag")
                    If reftag = tTid Then
                        intPos = i
                        Exit For
                    End If
                Next

                ' `tTid` keeps the last value compared, so this test tells a match apart from a
                ' search that ran off the end.
                If reftag = tTid Then
                    ' Cells are converted implicitly to `Decimal` and `String`, so a `DBNull` in
                    ' any of these columns fails the conversion.
                    benefitAmount = ds.Tables(1).Rows(intPos).Item("privatehealthfundtotalbenefitamount")
                    status = ds.Tables(1).Rows(intPos).Item("status")
                    transDate = ds.Tables(1).Rows(intPos).Item("transactiondatetime")
                    settleDate = ds.Tables(1).Rows(intPos).Item("settlementdatetime")
                    text = ds.Tables(1).Rows(intPos).Item("text")
                    fid = ds.Tables(1).Rows(intPos).Item("privatehealthfundid")

                    ' `@p0` and `@p7` both carry the matched tag: the claim is found by
                    ' `TransactionID` and its `RefTag` is set to the same value. `@p5` writes the
                    ' same status into both status columns.
                    uow.ExecuteNonQuery("UPDATE HealthFundClaims SET BenefitAmount = @p1, [HealthFundID] = @p2, TransactionDateTime = @p3, SettlementDateTime = @p4, ClaimStatus = @p5,  ReconciliationClaimStatus = @p5, [FreeText] = @p6, [RefTag] = @p7 WHERE [TransactionID] LIKE @p0",
                                        New DevExpress.Xpo.DB.QueryParameterCollection(
                                            New DevExpress.Data.Filtering.OperandValue(tTid),
                                            New DevExpress.Data.Filtering.OperandValue(benefitAmount),
                                            New DevExpress.Data.Filtering.OperandValue(fid),
                                            New DevExpress.Data.Filtering.OperandValue(transDate),
                                            New DevExpress.Data.Filtering.OperandValue(settleDate),
                                            New DevExpress.Data.Filtering.OperandValue(status),
                                            New DevExpress.Data.Filtering.OperandValue(text),
                                            New DevExpress.Data.Filtering.OperandValue(tTid)))
                    'Whilst we update all fields, update only those shown == status and dates transaction / settlement, amount is not updated
                    gvAppClaimReport.SetRowCellValue(Handle, colTransactionDateTime, transDate)
                    ' Only the grid cells that are shown are changed. Every cell change lands
                    ' before the single refresh after the loop.
                    gvAppClaimReport.SetRowCellValue(Handle, colSettlementDateTime, settleDate)
                    gvAppClaimReport.SetRowCellValue(Handle, colClaimStatus, status)
                End If
            End If
            RowHandle = gvAppClaimReport.GetNextVisibleRow(RowHandle)
            Handle = gvAppClaimReport.GetVisibleRowHandle(RowHandle)
        End While
        gvAppClaimReport.RefreshData()
    End Sub

    ''' <summary>
    ''' Previews the second grid, though the printing check is made on the main grid.
    ''' </summary>
    Private Sub btnPrintRight_Click(sender As Object, e As EventArgs) Handles btnPrintRight.Click
        If grdAppClaimReport.IsPrintingAvailable Then
            grdNonexistentClaimsReport.ShowRibbonPrintPreview()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Shared by all three views: landscape A4 with 50-unit margins. Header and footer content fill
    ''' left, centre and right slots in order, so the date range is centred and the page count sits
    ''' on the right.
    ''' </summary>
    Private Sub gridView1_PrintInitialize(sender As Object, e As DevExpress.XtraGrid.Views.Base.PrintInitializeEventArgs) Handles gvAppClaimReport.PrintInitialize, gvNonexistentClaimsReport.PrintInitialize, gvReconciliationClaims.PrintInitialize
        Dim pss As PrintingSystemBase = CType(e.PrintingSystem, PrintingSystemBase)
        pss.PageSettings.Landscape = True
        pss.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        pss.PageSettings.LeftMargin = 50
        pss.PageSettings.RightMargin = 50
        pss.PageSettings.TopMargin = 50
        pss.PageSettings.BottomMargin = 50
        DirectCast(CType(e.Link, DevExpress.XtraPrinting.LinkBase).PageHeaderFooter, PageHeaderFooter).Footer.Content.AddRange(New String() {"", "", "Pages: [Page # of Pages #]"})
        DirectCast(CType(e.Link, DevExpress.XtraPrinting.LinkBase).PageHeaderFooter, PageHeaderFooter).Header.Content.AddRange(New String() {"", String.Format("Claim Transactions : {0} - {1}", Me.StartDate.ToShortDateString, Me.EndDate.ToShortDateString), ""})
    End Sub

    Private Sub ChkUnpaidClaims_CheckedChanged(sender As Object, e As EventArgs) Handles ChkUnpaidClaims.CheckedChanged
        btnGo.Appearance.ForeColor = System.Drawing.Color.Red
        ' Creating payments needs both boxes ticked; `Load` starts the button disabled.
        btnCreatePayments.Enabled = ChkUnpaidClaims.Checked AndAlso chkNonCSCClaims.Checked
    End Sub

    Private Sub chkNonCSCClaims_CheckedChanged(sender As Object, e As EventArgs) Handles chkNonCSCClaims.CheckedChanged
        btnGo.Appearance.ForeColor = System.Drawing.Color.Red
        btnCreatePayments.Enabled = ChkUnpaidClaims.Checked AndAlso chkNonCSCClaims.Checked
    End Sub

    Private Sub ddMerchantID_EditValueChanged(sender As Object, e As EventArgs) Handles ddMerchantID.EditValueChanged
        btnGo.Appearance.ForeColor = System.Drawing.Color.Red
    End Sub
End Class
End Namespace
