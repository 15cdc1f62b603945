' Shows two grids for a chosen date range and merchant ID: claim records from the application on
' the left, and payment reconciliation details on the right, then colours rows to show which
' entries have a partner on the other side. Go asks the presenter for an XPDataView, turns it into
' a DataTable through the claimData setter, and binds the list from MainForm to a binding source
' for the right grid. Reconcile clears earlier rules named with an lhs_ or rhs_ prefix, then
' compares reference and amount in both directions and adds green or red format rules. Grid
' layouts are restored from the registry on Load and saved on closing, with Temp copies kept as a
' fallback. Printing and CSV export are available for each grid separately.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.IO
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
Public Class HealthPointPaymentsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IHealthPointPaymentsReconciliation, IReport

#Region "Class variables"
    ''' <summary>
    ''' Flyout panel created by InitialiseFlyout in the constructor; ShowFlyout depends on it
    ''' existing.
    ''' </summary>
    Private _fp As ReportFlyoutWarning
    ''' <summary>
    ''' Built in the constructor with this form as its view; Go uses it to fetch the left-hand data.
    ''' </summary>
    Private presenter As HealthPointPaymentsReconciliationPresenter
    ''' <summary>
    ''' Registry key for the left grid layout; Load and FormClosing also use it with "Temp" appended
    ''' to hold the layout as it was before the saved one was restored.
    ''' </summary>
    Private regKeyHPClaimPaymentReport_Left As String = "Software\symeLin\vellaLix\layouts\HealthPointPaymentsReconciliationPresenterReport_Left"
    Private regKeyHPClaimPaymentReport_Right As String = "Software\symeLin\vellaLix\layouts\HealthPointPaymentsReconciliationPresenterReport_Right"
    ''' <summary>
    ''' Set only by the LayoutUpgrade handler, which runs while Load restores the left grid; when
    ''' True, Load reverts both grids to their Temp layouts.
    ''' </summary>
    Private UpdateRequired As Boolean
    ''' <summary>
    ''' Stays Nothing until the first successful Go; the CSV button uses it to tell whether a report
    ''' has been generated.
    ''' </summary>
    Private _claimData As DataTable


#End Region

    ''' <summary>
    ''' Control setup must follow InitializeComponent because every later step touches
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'miscellaneous code added to form initialization
        InitialiseFlyout()
        Me.Icon = My.Resources.bpa
        ' The find panel is shown for the left grid; it limits the visible rows, so it also limits
        ' which rows Reconcile compares.
        MainForm.GridShowFindPanelAndDisableFilters(Me.gvAppPaymentsReport)
        presenter = New HealthPointPaymentsReconciliationPresenter(Me)

        ' Goes through the write-only ClientList property, which binds the result to ddClient.
        Me.ClientList = Data.vwClientList.GetUserVisibleClientList(False, False, True, True, False, -1)
        ' Future dates are blocked here; Load adds a lower limit of six months back.
        Me.dteFrom.Properties.MaxValue = Today
        Me.dteTo.Properties.MaxValue = Today

    End Sub


    ''' <summary>
    ''' Runs only when ValidateInputs passes; the first input that fails shows its message and
    ''' nothing is fetched.
    ''' </summary>
    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click

        If ValidateInputs() Then
            'reset colour to black
            btnGo.Appearance.ForeColor = Color.Black

            Try
                ' The Finally block hides this dialog whether retrieval succeeds or throws.
                MainForm.ShowNewWaitDialog("Generating report...")

                Dim view As XPDataView = presenter.GetHFPaymentsReport(StartDate, EndDate, MerchantID)
                Dim builder As New DataTableBuilder
                ' Assigning through the claimData setter both stores the table and rebinds the
                ' left grid.
                claimData = builder.GetDataTable(view)

                ' Column widths are fitted only after the new table is bound, so they match the
                ' data that was just loaded.
                Me.gvAppPaymentsReport.BestFitColumns()


                Dim ReconcillDetail As List(Of TelriRa.paymentsreconciliationresponsePayment)
                ' The right side is fetched separately with the same three inputs; if this call
                ' throws, the left grid already shows the new data and the right keeps its
                ' previous list.
                ReconcillDetail = MainForm.GetHealthPointPaymentsReconcilliationDetail(StartDate, EndDate, MerchantID)

                ReconciliationdetailTransactionBindingSource.DataSource = ReconcillDetail
            Catch ex As Exception
                ' Any failure from either fetch appears as a single error box, and the exception
                ' text follows a line break.
                XtraMessageBox.Show(String.Format("Error retrieving data.{0}{1}", vbNewLine, ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                MainForm.HideNewWaitDialog()
            End Try
        End If
    End Sub

#Region "Private properties"

    ''' <summary>
    ''' Backed directly by the date editor; it stores no value of its own.
    ''' </summary>
    Private Property StartDate As DateTime
        Get
            Return Me.dteFrom.DateTime
        End Get
        Set(value As DateTime)
            Me.dteFrom.DateTime = value
        End Set
    End Property

    Private Property EndDate As DateTime
        Get
            Return Me.dteTo.DateTime
        End Get
        Set(value As DateTime)
            Me.dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the value of the selected combo item, which LoadMerchantIDs sets to a merchant ID
    ''' string.
    ''' </summary>
    Private Property MerchantID As Object
        Get
            Return ddMerchantID.EditValue
        End Get
        Set(value As Object)
            ddMerchantID.EditValue = value
        End Set
    End Property

#End Region

#Region "Private methods"
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, so the user sees one message at a
    ''' time.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        ' An empty date editor reports DateTime.MinValue, and both comparisons test for that
        ' value.
        If Me.StartDate = DateTime.MinValue OrElse Me.StartDate = #12:00:00 AM# Then
            XtraMessageBox.Show("Report Start date is not defined", "Invalid Start Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If Me.EndDate = DateTime.MinValue OrElse Me.EndDate = #12:00:00 AM# Then
            XtraMessageBox.Show("Report End date is not defined", "Invalid End Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Equal start and end dates pass, which allows a single-day report.
        If Me.StartDate > Me.EndDate Then
            XtraMessageBox.Show("Report Start date should not greater than End date", "Invalid Dates Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The Nothing test comes first so the string test is reached only when a value exists.
        If Me.MerchantID Is Nothing OrElse String.IsNullOrEmpty(Me.MerchantID) Then
            XtraMessageBox.Show("Merchant ID must be selected", "No Merchant ID Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Form close, load and unload"

    ''' <summary>
    ''' Both layouts are saved under their main keys, and Load restores them on the next open.
    ''' </summary>
    Private Sub HealthPointPaymentsReconciliation_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.gvAppPaymentsReport.SaveLayoutToRegistry(regKeyHPClaimPaymentReport_Left)
        Me.gvTyroOutput.SaveLayoutToRegistry(regKeyHPClaimPaymentReport_Right)
    End Sub

    ''' <summary>
    ''' If no merchant ID is found, Load still finishes its remaining setup while the close is
    ''' queued.
    ''' </summary>
    Private Sub HealthPointPaymentsReconciliation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'setup the merchant ID dropdown and restore default
        If LoadMerchantIDs() Then
            ' The default ID was added as the first item, so selecting this value picks that item.
            Me.ddMerchantID.EditValue = My.MyApplication.MPS.TyroMerchantID
        Else
            XtraMessageBox.Show("No Tyro Merchant ID available on this system" & vbCrLf & "Please enter the Tyro Merchant ID and pair your computer via the Tyro Control Panel applet.", "Merchant ID not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' BeginInvoke defers Close until Load has returned, and Cancel tells the caller the
            ' form did not run.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        'PSCS-255 allow comparison over several months
        Me.dteFrom.Properties.MinValue = DateAdd(DateInterval.Month, -6, Today)
        ' Setting this value raises dteFrom_EditValueChanged; seven days back is later than the
        ' eight-day limit, so Reconcile starts enabled and Go starts red.
        Me.dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Today)
        Me.dteTo.Properties.MinValue = DateAdd(DateInterval.Month, -6, Today)
        Me.dteTo.DateTime = Today

        'Setup the layout
        Me.gvAppPaymentsReport.SaveLayoutToRegistry(regKeyHPClaimPaymentReport_Left & "Temp")
        ' The designer layout was just saved under the Temp key, and this restore then overwrites
        ' the grid with the user's saved layout.
        Me.gvAppPaymentsReport.RestoreLayoutFromRegistry(regKeyHPClaimPaymentReport_Left)
        Me.gvTyroOutput.SaveLayoutToRegistry(regKeyHPClaimPaymentReport_Right & "Temp")
        Me.gvTyroOutput.RestoreLayoutFromRegistry(regKeyHPClaimPaymentReport_Right)
        'version check for next time
        If UpdateRequired = True Then
            ' When the saved layout raised LayoutUpgrade, both grids go back to the designer
            ' layouts saved moments earlier, and FormClosing later saves those in place of the
            ' outdated ones.
            Me.gvTyroOutput.RestoreLayoutFromRegistry(regKeyHPClaimPaymentReport_Right & "Temp")
            Me.gvAppPaymentsReport.RestoreLayoutFromRegistry(regKeyHPClaimPaymentReport_Left & "Temp")
        End If

        ' The column editors below are looked up by name in this shared repository, so it has to
        ' be attached first.
        Me.grdAppPaymentsReport.ExternalRepository = MainForm.mpPersistentRepository

        colLocationID.ColumnEdit = Me.grdAppPaymentsReport.ExternalRepository.Items("ddLocationsAll")
        colPractitionerID.ColumnEdit = Me.grdAppPaymentsReport.ExternalRepository.Items("ddUsersAll")

    End Sub

    ''' <summary>
    ''' Returns False only when the workstation default is empty; in that case practitioner IDs are
    ''' never checked.
    ''' </summary>
    Private Function LoadMerchantIDs() As Boolean
        'Returns True if at least one merchant ID has been found

        'first try the workstation default...
        Dim defaultID As String = My.MyApplication.MPS.TyroMerchantID
        If String.IsNullOrEmpty(defaultID) Then
            Return False
        Else
            ' The default is always the first item, and its display text wraps the ID in "Default
            ' - ( )".
            Me.ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem($"Default - ({defaultID})", CObj(defaultID)))
            'then try the user specific ones...
            For Each user As Data.Users In My.MyApplication.PractitionerList
                ' A practitioner is listed only when they do not use the business ID and have an
                ' ID of their own; an ID equal to the default is not removed, so it can appear
                ' twice.
                If Not user.UseBusinessTyroMerchantID AndAlso Not String.IsNullOrEmpty(user.UserTyroMerchantID) Then
                    Dim MerchantID = user.UserTyroMerchantID
                    Me.ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem($"{user.UserFirstLastName} - ({MerchantID})", CObj(MerchantID)))
                End If
            Next
            Return True
        End If


    End Function


    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds its own composite link so the custom header and footer handlers apply, unlike the
    ''' separate print buttons, which use the grid's built-in preview.
    ''' </summary>
    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        If Me.grdAppPaymentsReport.IsPrintingAvailable Then
            Dim link As PrintableComponentLink = GetLink()
            link.ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    ''' <summary>
    ''' Each call creates a new PrintingSystem and renders the left grid into it; the document is
    ''' built before returning, so the preview opens already rendered.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As New PrintingSystem
        Dim link As New PrintableComponentLink(ps)
        link.Component = Me.grdAppPaymentsReport

        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' Margins use the Margins class from System.Drawing.Printing, which measures in hundredths
        ' of an inch, so 25 equals a quarter inch.
        link.PaperKind = PaperKind.A4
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
    ''' Wired to btnPrintLeft; the grid's own preview raises PrintInitialize, which sets the page
    ''' and adds the header.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintLeft.Click
        If Me.grdAppPaymentsReport.IsPrintingAvailable Then

            Me.grdAppPaymentsReport.ShowRibbonPrintPreview()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs)
        ' The title shows only the start date, not the end of the range.
        Dim reportHeader As String = "NDIS Report - " & Me.dteFrom.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, r, BorderSide.None)
    End Sub
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs)
        Dim reportFooter As String = "Page {0} of {1}"

        ' Both page-info bricks share a zero-width rectangle with AutoWidth set; Far and Near
        ' alignment then push the page count to the right and the date stamp to the left.
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        'add the page number
        Dim r2 As New RectangleF(0, 0, 0, e.Graph.Font.Height)

        ' NumberOfTotal fills {0} with the current page and {1} with the total, giving text such
        ' as "Page 2 of 5".
        Dim pagesBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, reportFooter, Color.Black, r2, BorderSide.None)
        pagesBrick.Alignment = BrickAlignment.Far
        pagesBrick.AutoWidth = True

        'add the date stamp
        Dim dateBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r2, BorderSide.None)
        dateBrick.Alignment = BrickAlignment.Near
        dateBrick.AutoWidth = True
    End Sub
    ''' <summary>
    ''' Shared by both grids; when a grid has no rows, the message is drawn in the empty-rows area
    ''' instead of a blank panel.
    ''' </summary>
    Private Sub gvEFTReport_CustomDrawEmptyForeground(sender As Object, e As Views.Base.CustomDrawEventArgs) Handles gvAppPaymentsReport.CustomDrawEmptyForeground, gvTyroOutput.CustomDrawEmptyForeground

        Dim emptyText As String = "No data available for the selected date"
        Dim vi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = DirectCast(sender, GridView).GetViewInfo
        Dim emptyFont As New Font("Tahoma", 8, FontStyle.Regular)
        Dim r As Rectangle = vi.ViewRects.EmptyRows
        e.Graphics.DrawString(emptyText, emptyFont, Brushes.Black, r)

    End Sub

    Private Sub btnCSV_Click(sender As System.Object, e As System.EventArgs) Handles btnCSV.Click

        ' Only the left table is checked; once it exists, both grids are exported, each with its
        ' own save dialog.
        If IsNothing(_claimData) Then
            XtraMessageBox.Show("No Data to Export", "HealthPoint Claims Payment Export", MessageBoxButtons.OK)
        Else
            ' Both file names carry the start and end dates in yyyyMMdd form, so repeated exports
            ' of the same range suggest the same names.
            ExportReportToCSV(DirectCast(Me.grdAppPaymentsReport.DefaultView, GridView), String.Format("HealthPoint_Claims_Report_{0}_{1}", Format(Me.dteFrom.DateTime, "yyyyMMdd"), (Format(Me.dteTo.DateTime, "yyyyMMdd"))))
            ExportReportToCSV(DirectCast(Me.grdTyroOutput.DefaultView, GridView), String.Format("HealthPoint_Claims_Payments_Report_{0}_{1}", Format(Me.dteFrom.DateTime, "yyyyMMdd"), (Format(Me.dteTo.DateTime, "yyyyMMdd"))))
        End If

    End Sub

    ''' <summary>
    ''' Write-only: setting it stores the table for the CSV check and binds it to the left grid.
    ''' </summary>
    Public WriteOnly Property claimData As DataTable
        Set(value As DataTable)
            _claimData = value
            Me.grdAppPaymentsReport.DataSource = _claimData
            ' An empty DataMember binds the DataTable itself rather than a member inside it.
            Me.grdAppPaymentsReport.DataMember = ""
        End Set
    End Property

    ''' <summary>
    ''' DevExpress raises this when a restored layout carries a different layout version from the
    ''' view; Load reacts to the flag once the restore is done.
    ''' </summary>
    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvAppPaymentsReport.LayoutUpgrade
        UpdateRequired = True
    End Sub

    ''' <summary>
    ''' Affects only the left grid: checking it shows the auto-filter row and header filter buttons,
    ''' and unchecking it hides the filter panel again.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        Me.gvAppPaymentsReport.OptionsView.ShowAutoFilterRow = Me.chkFilter.Checked
        If Me.chkFilter.Checked Then
            Me.gvAppPaymentsReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            Me.gvAppPaymentsReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            Me.gvAppPaymentsReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            Me.gvAppPaymentsReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

#End Region

#Region "IHealthPointPaymentsReconciliation Methods"


    ReadOnly Property UserID As Integer Implements IHealthPointPaymentsReconciliation.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    ''' <summary>
    ''' Requires InitialiseFlyout to have run, which the constructor ensures.
    ''' </summary>
    Public Sub ShowFlyout() Implements IHealthPointPaymentsReconciliation.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' The panel is added to the form's Controls so it is disposed with the form, and it is hidden
    ''' immediately so it stays out of view until ShowFlyout.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        'initialise a new flyout window
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        'add the flyout window to the form's control collection
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    ''' <summary>
    ''' Displays a SaveFileDialog to the user and saves the selected grid to .CSV
    ''' </summary>
    Public Shared Sub ExportReportToCSV(theGridView As GridView, initialFilename As String)
        Dim saveFileDialog1 = New SaveFileDialog
        Try
            With saveFileDialog1
                .Title = "Save to location..."
                .AddExtension = True
                .DefaultExt = "csv"
                .FileName = initialFilename
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = "Comma Delimited (*.csv)|*.csv"
                ' A dialog that is cancelled or has an empty file name exports nothing.
                If .ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(.FileName) Then
                    ' The path is rebuilt from folder, base name and ".csv", so a typed name such
                    ' as report.txt is saved as report.csv; Encoding.Default writes with the
                    ' system's ANSI code page.
                    theGridView.ExportToCsv(String.Format("{0}\{1}.csv", IO.Path.GetDirectoryName(.FileName), IO.Path.GetFileNameWithoutExtension(.FileName)), New CsvExportOptions(",", System.Text.Encoding.Default))
                End If
            End With
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The dialog is disposed in Finally, so it is released even when the export throws.
            saveFileDialog1.Dispose()
        End Try
    End Sub

    'Client list needs to be set at load to limit the list to that in the client service setting
    Public WriteOnly Property ClientList As ICollection(Of Data.UserVisibleClientList) Implements IHealthPointPaymentsReconciliation.ClientList
        Set(value As ICollection(Of Data.UserVisibleClientList))

            ' Binds directly with no filtering here; the constructor supplies the already-limited
            ' list.
            ddClient.DataSource = value

        End Set
    End Property

    ''' <summary>
    ''' Rules are removed from the last index down to 0 so that RemoveAt never shifts an index the
    ''' loop has yet to visit.
    ''' </summary>
    Private Sub btnReconcile_Click(sender As Object, e As EventArgs) Handles btnReconcile.Click

        For cnt As Integer = gvAppPaymentsReport.FormatRules.Count - 1 To 0 Step -1
            ' Only rules whose names start with lhs_ or rhs_ are cleared, so rules from the
            ' designer or a restored layout stay in place.
            If (gvAppPaymentsReport.FormatRules(cnt).Name.StartsWith("lhs_")) Then
                gvAppPaymentsReport.FormatRules.RemoveAt(cnt)
            End If
        Next

        For cnt As Integer = gvTyroOutput.FormatRules.Count - 1 To 0 Step -1
            If (gvTyroOutput.FormatRules(cnt).Name.StartsWith("rhs_")) Then
                gvTyroOutput.FormatRules.RemoveAt(cnt)
            End If
        Next

        ' Colouring is rebuilt from scratch on every click, based on the rows visible at that
        ' moment.
        Reconcile()
        UpdateReconciled()
    End Sub

    Private Sub dteFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dteFrom.EditValueChanged
        ' Enabled only when the start date is strictly later than eight days ago: seven days back
        ' enables it, eight days back disables it.
        btnReconcile.Enabled = (Me.dteFrom.DateTime > DateAdd(DateInterval.Day, -8, Today))
        'change the colour of Go back to red in warning
        btnGo.Appearance.ForeColor = Color.Red
    End Sub
    Private Sub dteTo_EditValueChanged(sender As Object, e As EventArgs) Handles dteTo.EditValueChanged

        'change the colour of Go back to red in warning
        btnGo.Appearance.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Compares only visible rows, so rows hidden by the find panel or a filter are neither matched
    ''' nor coloured.
    ''' </summary>
    Private Sub Reconcile()
        Dim rowhandle As Integer = 0
        Dim currentRow As Integer
        currentRow = gvAppPaymentsReport.GetVisibleRowHandle(rowhandle)
        Dim refNumber As String
        Dim claimAmount As Decimal
        Dim countGV As Integer = 0

        ' GetVisibleRowHandle returns GridControl.InvalidRowHandle, which is Integer.MinValue,
        ' once the visible index passes the last row, which ends the loop.
        While Not currentRow = Integer.MinValue
            refNumber = gvAppPaymentsReport.GetRowCellValue(currentRow, colReferenceNumber)
            claimAmount = gvAppPaymentsReport.GetRowCellValue(currentRow, colClaimAmount)

            Dim countTV As Integer = 0
            Dim tyroRow As Integer = gvTyroOutput.GetVisibleRowHandle(countTV)

            Dim MATCHFOUND As Boolean = False
            While Not tyroRow = Integer.MinValue
                Dim refTag As String = gvTyroOutput.GetRowCellValue(tyroRow, colRefTag)
                Dim payment As Decimal = gvTyroOutput.GetRowCellValue(tyroRow, colTotalClaimAmount)


                ' A match needs both an equal reference and an equal Decimal amount: ref A1 at
                ' 50.00 on the left matches A1 at 50.00 on the right, but not A1 at 49.99.
                If refNumber = refTag AndAlso claimAmount = payment Then
                    MATCHFOUND = True
                    If IsNothing(gvAppPaymentsReport.FormatConditions("lhs_GFR" & refTag)) Then
                        Dim GFR As New DevExpress.XtraGrid.GridFormatRule
                        GFR.Name = "lhs_GFR" & refTag
                        ' The rule applies an Equal test on the reference column and colours the
                        ' whole row, so every row carrying the same reference gets the fill, not
                        ' only the matched one.
                        GFR.ApplyToRow = True
                        GFR.Column = colReferenceNumber

                        Dim FCRV As New DevExpress.XtraEditors.FormatConditionRuleValue
                        FCRV.Condition = FormatCondition.Equal
                        FCRV.PredefinedName = "Green Fill"
                        FCRV.Value1 = refTag
                        GFR.Rule = FCRV
                        gvAppPaymentsReport.FormatRules.Add(GFR)
                    End If
                    If IsNothing(gvAppPaymentsReport.FormatConditions("rhs_GFR" & refTag)) Then
                        Dim RHSGFR As New DevExpress.XtraGrid.GridFormatRule
                        RHSGFR.Name = "rhs_GFR" & refTag
                        RHSGFR.ApplyToRow = True
                        RHSGFR.Column = colRefTag
                        Dim RHSFCRV As New DevExpress.XtraEditors.FormatConditionRuleValue
                        RHSFCRV.Condition = FormatCondition.Equal
                        RHSFCRV.PredefinedName = "Green Fill"
                        RHSFCRV.Value1 = refTag
                        RHSGFR.Rule = RHSFCRV
                        gvTyroOutput.FormatRules.Add(RHSGFR)
                    End If
                    ' Stops at the first matching right row; later right rows with the same
                    ' reference are not checked for this left row.
                    Exit While
                End If
                countTV = gvTyroOutput.GetNextVisibleRow(countTV)
                tyroRow = gvTyroOutput.GetVisibleRowHandle(countTV)

            End While
            ' A left row with no partner gets a red rule keyed by its own reference number.
            If Not MATCHFOUND Then
                If IsNothing(gvAppPaymentsReport.FormatConditions("lhs_GFR" & refNumber)) Then
                    Dim GFR As New DevExpress.XtraGrid.GridFormatRule
                    GFR.Name = "lhs_GFR" & refNumber
                    GFR.ApplyToRow = True
                    GFR.Column = colReferenceNumber
                    Dim FCRV As New DevExpress.XtraEditors.FormatConditionRuleValue
                    FCRV.Condition = FormatCondition.Equal
                    FCRV.PredefinedName = "Red Fill"
                    FCRV.Value1 = refNumber
                    GFR.Rule = FCRV
                    gvAppPaymentsReport.FormatRules.Add(GFR)
                End If
            End If
            ' GetNextVisibleRow works on visible indexes, and each index is then converted back to
            ' a row handle for the cell reads.
            countGV = gvAppPaymentsReport.GetNextVisibleRow(countGV)
            currentRow = gvAppPaymentsReport.GetVisibleRowHandle(countGV)

        End While

        ' now do it backwards (cross-check)
        Dim countTF As Integer = 0
        ' The second pass checks from the right side so that payments with no claim are marked
        ' too; matches found here add nothing, because the first pass has already made them green.
        currentRow = gvTyroOutput.GetVisibleRowHandle(countTF)
        While Not currentRow = Integer.MinValue
            Dim MATCHFOUND As Boolean = False
            Dim refTag As String = gvTyroOutput.GetRowCellValue(currentRow, colRefTag)
            Dim payment As Decimal = gvTyroOutput.GetRowCellValue(currentRow, colTotalClaimAmount)

            Dim countGF As Integer = 0

            Dim CRS As Integer = gvAppPaymentsReport.GetVisibleRowHandle(countGF)

            While Not CRS = Integer.MinValue
                Dim appRefNumber As String = gvAppPaymentsReport.GetRowCellValue(CRS, colReferenceNumber)
                Dim appClaimAmount As Decimal = gvAppPaymentsReport.GetRowCellValue(CRS, colClaimAmount)

                If appRefNumber = refTag AndAlso appClaimAmount = payment Then
                    MATCHFOUND = True
                    Exit While
                End If

                countGF = gvAppPaymentsReport.GetNextVisibleRow(countGF)
                CRS = gvAppPaymentsReport.GetVisibleRowHandle(countGF)
            End While

            ' A payment with no equal reference and amount among the visible left rows gets a red
            ' rule on the right grid.
            If Not MATCHFOUND AndAlso IsNothing(gvAppPaymentsReport.FormatConditions("rhs_GFR" & refTag)) Then
                Dim RHSGFR As New DevExpress.XtraGrid.GridFormatRule
                RHSGFR.Name = "rhs_GFR" & refTag
                RHSGFR.ApplyToRow = True
                RHSGFR.Column = colRefTag
                Dim RHSFCRV As New DevExpress.XtraEditors.FormatConditionRuleValue
                RHSFCRV.Condition = FormatCondition.Equal
                RHSFCRV.PredefinedName = "Red Fill"
                RHSFCRV.Value1 = refTag
                RHSGFR.Rule = RHSFCRV
                gvTyroOutput.FormatRules.Add(RHSGFR)
            End If

            countTF = gvTyroOutput.GetNextVisibleRow(countTF)
            currentRow = gvTyroOutput.GetVisibleRowHandle(countTF)

        End While

    End Sub


    Private Sub UpdateReconciled()
        Dim rowhandle As Integer = 0
        Dim currentRow As Integer
        currentRow = gvAppPaymentsReport.GetVisibleRowHandle(rowhandle)

        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        While Not currentRow = Integer.MinValue

            rowhandle = gvAppPaymentsReport.GetNextVisibleRow(rowhandle)
            currentRow = gvAppPaymentsReport.GetVisibleRowHandle(rowhandle)
        End While

    End Sub


    Private Sub btnPrintRight_Click(sender As Object, e As EventArgs) Handles btnPrintRight.Click

        If Me.grdAppPaymentsReport.IsPrintingAvailable Then

            Me.grdTyroOutput.ShowRibbonPrintPreview()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Shared by both grids' built-in print previews: A4 landscape with 50-unit margins.
    ''' </summary>
    Private Sub gridView1_PrintInitialize(sender As Object, e As PrintInitializeEventArgs) Handles gvAppPaymentsReport.PrintInitialize, gvTyroOutput.PrintInitialize
        Dim printingSystem As PrintingSystemBase = DirectCast(e.PrintingSystem, PrintingSystemBase)
        printingSystem.PageSettings.Landscape = True
        printingSystem.PageSettings.PaperKind = PaperKind.A4
        printingSystem.PageSettings.LeftMargin = 50
        printingSystem.PageSettings.RightMargin = 50
        printingSystem.PageSettings.TopMargin = 50
        printingSystem.PageSettings.BottomMargin = 50


        ' The three strings fill the left, centre and right slots, so page numbers print at the
        ' right of the footer.
        DirectCast(e.Link.PageHeaderFooter, PageHeaderFooter).Footer.Content.AddRange(New String() {"", "", "Pages: [Page # of Pages #]"})
        ' The centre of the header shows the full date range, unlike the composite link's title,
        ' which shows only the start date.
        DirectCast(e.Link.PageHeaderFooter, PageHeaderFooter).Header.Content.AddRange(New String() {"", String.Format("HealthPoint Claims : {0} - {1}", StartDate.ToShortDateString, EndDate.ToShortDateString), ""})

    End Sub

    ''' <summary>
    ''' A different merchant makes the grids out of date, so Go is turned red as for the date
    ''' editors.
    ''' </summary>
    Private Sub ddMerchantID_EditValueChanged(sender As Object, e As EventArgs) Handles ddMerchantID.EditValueChanged
        'change the colour of Go back to red in warning
        btnGo.Appearance.ForeColor = Color.Red
    End Sub
#End Region


End Class
End Namespace
