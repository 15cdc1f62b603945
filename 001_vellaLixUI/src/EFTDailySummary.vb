' Shows a daily EFT summary in a DevExpress grid for a chosen date and merchant ID, with print
' preview, printing and CSV export. On load the merchant dropdown is filled from the system
' default ID and any per-user IDs; if there is no default the form closes itself. The grid layout
' is restored from the registry on load and saved back on closing. Go validates the inputs, asks
' the presenter for the data, and binds it through the EFTData setter. It then fetches a
' reconciliation summary for the same date and merchant and walks the grid's visible rows.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports TelriRa
Imports vellaLix.MPPresenter
Imports System.Text
Imports My.MyApplication
Namespace vellaLix.UI
Public Class EFTDailySummary
    Implements IEFTDailySummary, IReport

    ''' <summary>
    ''' Created by InitialiseFlyout during construction and shown by ShowFlyout, so ShowFlyout
    ''' relies on the constructor having run.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

    Dim presenter As EFTDailySummaryPresenter
    ''' <summary>
    ''' Registry key for the grid layout, written on closing and read on load; the same key with a
    ''' "Temp" suffix holds the layout captured at load before the saved one is applied.
    ''' </summary>
    Dim regKeyEFTReport_Left As String = "Software\symeLin\vellaLix\layouts\EFTDailySummaryReport_Left"

    ''' <summary>
    ''' Set only by the LayoutUpgrade handler; when true, Load puts the captured "Temp" layout back
    ''' over the restored one.
    ''' </summary>
    Dim UpdateRequired As Boolean

#Region "Constructor/destructor"
    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent because the flyout attaches to LayoutControl1, which the
        ' designer code creates.
        InitialiseFlyout()
        Me.Icon = My.Resources.bpa
        MainForm.GridShowFindPanelAndDisableFilters(gvEFTReport)
        presenter = New EFTDailySummaryPresenter(Me)
        ' Stops the date editor from accepting any day after today.
        dteFrom.Properties.MaxValue = Today()
    End Sub
#End Region

#Region "Toolbar Actions"

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        If ValidateInputs() Then
            Dim repData As DevExpress.Xpo.XPDataView
            Try
                MainForm.ShowNewWaitDialog("Generating report...")
                ' Any exception from here to the end of the Try, including the reconciliation
                ' lookup, ends in one error box, and the Finally always hides the wait dialog.
                repData = presenter.GetSummaryReport(StartDate)
                Dim dtsrc = New DataTableBuilder()
                ' Assigning through EFTData rebinds the grid, so BestFitColumns on the next line
                ' sizes the columns to the new rows.
                EFTData = dtsrc.GetDataTable(repData)

                gvEFTReport.BestFitColumns()

                Dim reconsumm As TelriRa.reconciliationsummary = MainForm.GetTyroReconcilliationSummary(StartDate, MerchantID)
                AddTyroSummaryToDatatable(reconsumm)


            Catch ex As Exception
                XtraMessageBox.Show($"Error retrieving data.{vbCrLf}{ex.Message}", "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                MainForm.HideNewWaitDialog()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Walks the grid by visible index: GetVisibleRowHandle maps 0, 1, 2… to row handles and
    ''' returns InvalidRowHandle past the last row. With three visible rows, indexes 0 to 2 are read
    ''' and index 3 ends the loop.
    ''' </summary>
    Private Sub AddTyroSummaryToDatatable(rd As reconciliationsummary)
        ' A Nothing summary throws here, and btnGo's Catch reports it as a data retrieval error.
        Dim merchant As String = rd.mid.ToString
        Dim rowhandle As Int32 = 0

        Dim gridRowHandle As Int32 = gvEFTReport.GetVisibleRowHandle(rowhandle)
        While gridRowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Dim midcell As String = gvEFTReport.GetRowCellValue(gridRowHandle, colMerchantID)

            rowhandle += 1
            gridRowHandle = gvEFTReport.GetVisibleRowHandle(rowhandle)
        End While


    End Sub

    Private Property StartDate As Date
        Get
            Return dteFrom.DateTime
        End Get
        Set(value As Date)
            dteFrom.DateTime = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the selected item's value, which is the raw merchant ID string, not its "Name - (ID)"
    ''' display text.
    ''' </summary>
    Private Property MerchantID As Object
        Get
            Return ddMerchantID.EditValue
        End Get
        Set(value As Object)
            ddMerchantID.EditValue = value
        End Set
    End Property
    Private Function ValidateInputs() As Boolean
        ' A Date compared with Nothing tests against its default value, so a cleared editor counts
        ' as no date.
        If StartDate = Nothing OrElse StartDate = Nothing Then
            XtraMessageBox.Show("Report date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Rejects both a missing selection and an item whose value is an empty string.
        If MerchantID Is Nothing OrElse String.IsNullOrEmpty(MerchantID) Then
            XtraMessageBox.Show("Merchant ID must be selected", "No Merchant ID Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Form Management"
    Private Sub EFTReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Persists column order, widths and similar layout so the next Load can restore it.
        gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left)
    End Sub

    Private Sub EFTReport_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' LoadMerchantIDs returns False only when there is no system default ID.
        If LoadMerchantIDs() Then
            dteFrom.DateTime = Now()
            ddMerchantID.EditValue = MPS.TyroMerchantID
        Else
            XtraMessageBox.Show($"No Tyro Merchant ID available on this system{vbCrLf}Please enter the Tyro Merchant ID and pair your computer via the Tyro Control Panel applet.", "Merchant ID not Found",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = DialogResult.Cancel
            ' Close is queued with BeginInvoke so it runs after Load has finished; the Cancel
            ' result tells the caller the form did not open normally.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If

        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteFrom.DateTime = Date.Today
        ' Captures the current layout under the "Temp" key before the user's saved layout replaces
        ' it, so it can be reapplied when UpdateRequired is set.
        gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left & "Temp")
        gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left)

        If UpdateRequired Then
            gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left & "Temp")
        End If

    End Sub

    ''' <summary>
    ''' Adds the default ID first, then one item per user who has their own ID. A default "A1" and
    ''' one user with "B2" give "Default - (A1)" followed by "Name - (B2)". Duplicate IDs are not
    ''' merged.
    ''' </summary>
    Private Function LoadMerchantIDs() As Boolean
        Dim defaultID As String = MPS.TyroMerchantID
        If String.IsNullOrEmpty(defaultID) Then Return False

        ddMerchantID.Properties.Items.Add(New ImageComboBoxItem($"Default - ({defaultID})", defaultID))

        For Each p As Data.Users In PractitionerList

            ' Users set to use the business ID, or with no ID of their own, add no item.
            If p.UseBusinessTyroMerchantID OrElse String.IsNullOrEmpty(p.UserTyroMerchantID) Then Continue For

            Dim value As String = p.UserTyroMerchantID
            ddMerchantID.Properties.Items.Add(New ImageComboBoxItem($"{p.UserFirstLastName} - ({value})", value))

        Next

        Return True
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

#End Region

#Region "Exports/Printing"

    ''' <summary>
    ''' Previews through GetLink so the page header and footer are included.
    ''' </summary>
    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        If grdEFTReport.IsPrintingAvailable Then
            Dim link As DevExpress.XtraPrinting.PrintableComponentLink = GetLink()
            link.ShowRibbonPreview(LookAndFeel)

            Return
        End If

        XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Builds a fresh printing system per call with A4 landscape pages and 25-unit margins.
    ''' CreateDocument generates the pages before the link is returned, so callers can preview it at
    ''' once.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim ps As New PrintingSystem
        Dim link As New PrintableComponentLink(ps)

        link.Component = Me.grdEFTReport

        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea

        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' Specify the link's paper and margins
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
    ''' Uses the grid's built-in ribbon preview, which does not include the custom header and footer
    ''' that GetLink adds.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrintLeft.Click

        If grdEFTReport.IsPrintingAvailable Then
            grdEFTReport.ShowRibbonPrintPreview()

            Return
        End If

        XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs)


        Dim s As String = "NDIS Report - " & dteFrom.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold)
        ' The title is centred across the full printable width in a band 50 units high.
        Dim textRect As New System.Drawing.RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(s, Color.Black, textRect, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(sender As Object, e As CreateAreaEventArgs)
        Dim footerText As String = "Page {0} of {1}"

        ' Specify the font and settings for the text output within this procedure:
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        ' A zero-width rectangle combined with AutoWidth lets each page-info brick size itself to
        ' its text.
        Dim r As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height)

        ' Draw the text as a separate brick:
        Dim p1 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, footerText, Color.Black, r, BorderSide.None)
        ' Page numbers are aligned to the right of the footer and the print date and time to the
        ' left.
        p1.Alignment = BrickAlignment.Far
        p1.AutoWidth = True
        Dim p2 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, BorderSide.None)
        p2.Alignment = BrickAlignment.Near
        p2.AutoWidth = True
    End Sub

    Private Sub gvEFTReport_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvEFTReport.CustomDrawEmptyForeground
        Dim msg As String = "No data available for the selected date"
        ' Draws the message into the area the grid reserves for empty rows, which is what the user
        ' sees when the bound table has no rows.
        Dim vi As GridViewInfo = TryCast(CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetViewInfo(), GridViewInfo)
        Dim f As New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
        Dim r As System.Drawing.Rectangle = vi.ViewRects.EmptyRows
        e.Graphics.DrawString(msg, f, Brushes.Black, r)
    End Sub

    Private Sub btnCSV_Click(sender As Object, e As EventArgs) Handles btnCSV.Click
        ' The backing field stays Nothing until Go has bound data at least once.
        If IsNothing(_eFTData) Then
            XtraMessageBox.Show("No Data to Export", "EFT Export", MessageBoxButtons.OK)
            Return
        End If
        ' The suggested file name ends in the report date as four-digit year, month and day.
        ExportReportToCSV(grdEFTReport.DefaultView, $"Summary Transaction Report_{Format(dteFrom.DateTime, "yyyyMMdd")}")

    End Sub
    ''' <summary>
    ''' Shared, so it needs no form instance. The path is rebuilt from the chosen directory, the
    ''' name without its extension and ".csv", so "report.txt" is saved as "report.csv". It writes
    ''' comma-delimited text in Encoding.Default; any error is shown in a message box and the dialog
    ''' is disposed in Finally.
    ''' </summary>
    Shared Sub ExportReportToCSV(ByVal theGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal initialFilename As String)


        Dim sfd As New SaveFileDialog
        Try
            With sfd
                .Title = "Save to location..."
                .AddExtension = True
                .DefaultExt = "csv"
                .FileName = initialFilename
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = "Comma Delimited (*.csv)|*.csv"

                If .ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(.FileName) Then
                        theGridView.ExportToCsv(String.Format("{0}\{1}.csv", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), New CsvExportOptions(",", Encoding.Default))
                    End If
                End If
            End With
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            sfd.Dispose()
        End Try
    End Sub
#End Region

#Region "Binding"
    Private _eFTData As DataTable
    ''' <summary>
    ''' Write-only: the setter stores the table and binds it; an empty DataMember binds the table
    ''' itself rather than a named member.
    ''' </summary>
    Public WriteOnly Property EFTData As DataTable _
            Implements IEFTDailySummary.EFTData
        Set(value As DataTable)
            _eFTData = value
            grdEFTReport.DataSource = _eFTData
            grdEFTReport.DataMember = ""
        End Set
    End Property
#End Region

    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade
        ' Read by Load to decide whether the saved layout is replaced by the captured one.
        UpdateRequired = True
    End Sub

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' Toggles the auto-filter row together with the header filter buttons and the filter
        ' panel, so that filtering is either fully shown or hidden.
        gvEFTReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvEFTReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.SmartTag
            gvEFTReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvEFTReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvEFTReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub


    Public ReadOnly Property UserID As Integer Implements IReport.UserID
        Get
            Return (CurrentUser.UserID)
        End Get
    End Property
    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    ''' <summary>
    ''' Creates the flyout, anchors it to LayoutControl1, adds it to the form and hides it at once,
    ''' so it stays hidden until ShowFlyout is called.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)

    End Sub

End Class
End Namespace
