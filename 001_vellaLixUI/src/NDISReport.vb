' A Windows Forms report screen that takes a date range and a third-party biller, asks
' NDISReportPresenter to load the matching rows into a grid, and then lets the user print,
' preview, export to CSV or post-process those rows. The form implements INDISReport and IReport.
' The date pickers are exposed through StartDate and EndDate, and results come back through the
' write-only NDISData and ThirdPartyList properties. The loaded table is kept in _nDISData, and
' the CSV and Process buttons refuse to act until it is set. The grid layout and the last chosen
' biller are stored in the registry on close and read back on load.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports System.Drawing.Printing
Imports vellaLix.MPPresenter
Imports System.IO
Imports vellaLix.Data
Imports DevExpress.XtraBars
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class NDISReport
    Implements MPPresenter.INDISReport, MPPresenter.IReport
    ''' <summary>
    ''' Flyout panel built by InitialiseFlyout and shown by ShowFlyout; it stays Nothing until
    ''' InitialiseFlyout runs.
    ''' </summary>
    Private _fp As ReportFlyoutWarning
    Private presenter As NDISReportPresenter
    ''' <summary>
    ''' Registry key for the user's saved grid layout; Load also uses this key with a "Temp" suffix
    ''' as a scratch copy of the designer layout.
    ''' </summary>
    Private regKeyNDISReport As String = "Software\symeLin\vellaLix\layouts\NDISReport"
    ''' <summary>
    ''' Set by the grid's LayoutUpgrade event while a saved layout is being restored; Load checks it
    ''' straight afterwards.
    ''' </summary>
    Private UpdateRequired As Boolean
    ''' <summary>
    ''' The table last assigned through NDISData; it is Nothing until a report has been loaded.
    ''' </summary>
    Private _nDISData As DataTable

    Public Sub New()
        InitializeComponent()
        ' Runs before the presenter is created, so _fp exists by the time anything can call
        ' ShowFlyout.
        InitialiseFlyout()
        Me.Icon = My.Resources.bpa
        MainForm.GridShowFindPanelAndDisableFilters(gvNDISReport)
        presenter = New NDISReportPresenter(Me)
    End Sub

    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGo.Click
        ' Validation runs first, so the presenter is only called with both dates set, in order,
        ' and with a biller selected.
        If ValidateInputs() Then
            Try
                MainForm.ShowNewWaitDialog("Generating report...")
                presenter.GetNDISReport()
                gvNDISReport.BestFitColumns()
            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving data.{0}{1}", vbNewLine, ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The wait dialog is closed in Finally, so a failing presenter call still removes
                ' it before the error box shows.
                MainForm.HideNewWaitDialog()
            End Try
        End If
    End Sub

    Private Property StartDate() As DateTime Implements INDISReport.StartDate
        Get
            Return dteFrom.DateTime
        End Get
        Set(value As DateTime)
            dteFrom.DateTime = value
        End Set
    End Property

    Private Property EndDate() As DateTime Implements INDISReport.EndDate
        Get
            Return dteTo.DateTime
        End Get
        Set(value As DateTime)
            dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' A missing EditValue returns Nothing, which for a Guid is Guid.Empty; a value that is not a
    ''' Guid makes CType throw.
    ''' </summary>
    Public Property ThirdPartyGUID() As Guid
        Get
            If dd3rdParty.EditValue Is Nothing Then
                Return Nothing
            Else
                Return CType(dd3rdParty.EditValue, System.Guid)
            End If
        End Get
        Set(value As Guid)
            dd3rdParty.EditValue = value
        End Set
    End Property
    Private Function ValidateInputs() As Boolean
        ' For a DateTime, Nothing is DateTime.MinValue, and a time-only literal takes the date
        ' 1/1/0001, so both tests catch an unset picker. The checks run in a fixed order: To, then
        ' From, then ordering, then biller. Equal From and To dates pass.
        If EndDate = Nothing OrElse EndDate = #12:00:00 AM# Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf StartDate = Nothing OrElse StartDate = #12:00:00 AM# Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf EndDate < StartDate Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf ThirdPartyGUID = Nothing OrElse ThirdPartyGUID = Guid.Empty Then
            XtraMessageBox.Show("Third Party Biller must be selected", "Third Party Biller missing.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub NDISReport_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The biller is saved only when one is selected, so clearing the lookup keeps the value
        ' stored earlier.
        gvNDISReport.SaveLayoutToRegistry(regKeyNDISReport)
        If dd3rdParty.EditValue IsNot Nothing Then
            MPSettings.SetRegistryValue("NDISReportThirdPartyBiller", dd3rdParty.EditValue.ToString)
        End If
    End Sub

    Private Sub NDISReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The range defaults to the seven days before today, through today.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today

        ' The designer layout is copied to the Temp key before the user's layout is restored. If
        ' that restore raised LayoutUpgrade, the copy is reapplied, so a stale saved layout gives
        ' way to the current columns.
        gvNDISReport.SaveLayoutToRegistry(regKeyNDISReport & "Temp")
        gvNDISReport.RestoreLayoutFromRegistry(regKeyNDISReport)

        If UpdateRequired Then gvNDISReport.RestoreLayoutFromRegistry(regKeyNDISReport & "Temp")

        ' The list is bound before EditValue is set, so the lookup can resolve the stored GUID to
        ' a display name.
        ThirdPartyList = vwClientList.GetThirdPartyList(New UnitOfWork)
        ' A stored string that is not a valid GUID makes New Guid throw, which ends Load at this
        ' point.
        Dim RegValue As Guid = New Guid(MPSettings.GetRegistryValue("String", "NDISReportThirdPartyBiller", "00000000-0000-0000-0000-000000000000").ToString)
        dd3rdParty.EditValue = RegValue

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click
        If grdNDISReport.IsPrintingAvailable Then
            GetLink().ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' A new PrintingSystem and link are built on each call, so preview and print reflect the grid
    ''' as it is at that moment. The margins of 25 are in hundredths of an inch, on landscape A4.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink
        Dim printingSystem As New PrintingSystem()

        Dim printableComponentLink As New PrintableComponentLink(printingSystem)
        printableComponentLink.Component = grdNDISReport
        AddHandler printableComponentLink.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler printableComponentLink.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
        printableComponentLink.PaperKind = PaperKind.A4
        With printableComponentLink.Margins
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With
        printableComponentLink.Landscape = True

        ' Generate a report.
        printableComponentLink.CreateDocument()

        Return printableComponentLink
    End Function

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        If grdNDISReport.IsPrintingAvailable Then
            GetLink.PrintDlg()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' The title reads the pickers at print time, so changing the dates after Go changes the
        ' header without reloading the data.
        Dim reportHeader As String = "NDIS Report - " & dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)

        ' The header box spans the full printable width and is 50 units high, with the text
        ' centred in it.
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub


    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim pageInfoFormat As String = "Page {0} of {1}"
        'Prepare the text to output
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        ' The zero-width rectangle is widened by AutoWidth. The page number is aligned Far (right)
        ' and the print time Near (left) on the same footer line.
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)
        ' Place a page number. 
        Dim pageInfoBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageInfoFormat, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.Alignment = BrickAlignment.Far
        pageInfoBrick.AutoWidth = True
        ' Specifies the printing time of a document. 
        Dim dateTimeBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        dateTimeBrick.Alignment = BrickAlignment.Near
        dateTimeBrick.AutoWidth = True
    End Sub

    Private Sub gvNDISReport_CustomDrawEmptyForeground(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvNDISReport.CustomDrawEmptyForeground
        Dim noDataString As String = "No data available for the selected timeframe"
        ' Paints the message into the empty-rows area when the grid has no rows to show.
        Dim infoGV As GridViewInfo = (CType((CType(sender, GridView)).GetViewInfo(), GridViewInfo))
        Dim emptyTextFont As Font = New Font("Tahoma", 8, FontStyle.Regular)
        Dim emptyRowsRect As Rectangle = infoGV.ViewRects.EmptyRows
        e.Graphics.DrawString(noDataString, emptyTextFont, Brushes.Black, emptyRowsRect)
    End Sub

    Private Sub btnCSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCSV.Click
        If IsNothing(_nDISData) Then
            XtraMessageBox.Show("No Data to Export", "NDIS Export", MessageBoxButtons.OK)
            Exit Sub
        Else
            ' AcceptChanges marks every row Unchanged before the export.
            _nDISData.AcceptChanges()
        End If
        ' The suggested name is NDIS followed by the From and To dates as MMdd and the current
        ' time as HHmm. For example, 0503, 0510 and 1405 give NDIS050305101405. If the default
        ' view is not a GridView, TryCast passes Nothing.
        ExportReportToCSV(TryCast(Me.grdNDISReport.DefaultView, GridView), String.Format("NDIS{0}{1}{2}",
                                                                Format(dteFrom.DateTime, "MMdd"),
                                                                Format(dteTo.DateTime, "MMdd"),
                                                                Format(DateTime.Now, "HHmm")))
    End Sub

    Public WriteOnly Property NDISData As DataTable Implements INDISReport.NDISData
        Set(value As DataTable)
            _nDISData = value
            If value IsNot Nothing Then
                ' The grid binds to the table directly, and clearing DataMember keeps it from
                ' looking for a child list.
                grdNDISReport.DataSource = _nDISData
            Else
                grdNDISReport.DataSource = Nothing
            End If
            grdNDISReport.DataMember = ""
        End Set
    End Property


    ''' <summary>
    ''' Despite its name, this handles the grid view's LayoutUpgrade event, which the restore in
    ''' Load can raise.
    ''' </summary>
    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvNDISReport.LayoutUpgrade
        UpdateRequired = True
    End Sub

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' The checkbox switches the auto-filter row, the header filter buttons and the filter
        ' panel together.
        gvNDISReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvNDISReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvNDISReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvNDISReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvNDISReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

    Public ReadOnly Property UserID() As Integer Implements IReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        ' Needs InitialiseFlyout to have run, or _fp is Nothing.
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout
        ' The flyout is anchored to LayoutControl1, added to the form's controls and hidden at
        ' once, so it appears only through ShowFlyout.
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub


    ''' <summary>
    ''' Shared, so it needs no form instance. The chosen path is rebuilt from its folder and base
    ''' name with .csv forced, so C:\x\report.txt is written as C:\x\report.csv. Text is written in
    ''' the system default encoding, and any exception is shown as a message instead of being
    ''' raised.
    ''' </summary>
    Public Shared Sub ExportReportToCSV(ByVal theGridView As GridView, ByVal initialFilename As String)
        Dim SaveFileDialog1 As New SaveFileDialog
        Try
            With SaveFileDialog1
                .Title = "Save to location..."
                .AddExtension = True
                .DefaultExt = "csv"
                .FileName = initialFilename
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = "Comma Delimited (*.csv)|*.csv"
                If .ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(.FileName) Then
                        theGridView.ExportToCsv(String.Format("{0}\{1}.csv", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), New CsvExportOptions(",", System.Text.Encoding.Default, TextExportMode.Text))
                    End If
                End If
            End With
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            SaveFileDialog1.Dispose()
        End Try
    End Sub

    Private Sub btnProcess_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProcess.Click
        If IsNothing(_nDISData) Then
            XtraMessageBox.Show("No Data to Process", "NDIS Process", MessageBoxButtons.OK)
            Exit Sub
        Else
            ' The whole table is committed with AcceptChanges and then passed to the presenter's
            ' PostProcess.
            _nDISData.AcceptChanges()
        End If

        MainForm.ShowNewWaitDialog("Processing the Report...")
        presenter.PostProcess(_nDISData)
        MainForm.HideNewWaitDialog()
    End Sub

    ''' <summary>
    ''' The lookup is keyed on ClientGUID. The ClientNameLastFirst setting picks which name column
    ''' is displayed and sorted ascending, and the other name column is hidden. Both columns are
    ''' looked up by name in the editor's Columns collection.
    ''' </summary>
    Public WriteOnly Property ThirdPartyList As DevExpress.Xpo.XPCollection(Of Client) Implements INDISReport.ThirdPartyList
        Set(value As XPCollection(Of Client))
            Dim Repository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = dd3rdParty.Properties
            Repository.DataSource = value
            Repository.ValueMember = "ClientGUID"
            Select Case My.MyApplication.MPS.ClientNameLastFirst
                Case True
                    Repository.DisplayMember = "ClientLastFirstName"
                    Repository.Columns("ClientLastFirstName").AllowSort = DefaultBoolean.True
                    Repository.Columns("ClientLastFirstName").SortOrder = ColumnSortOrder.Ascending
                    Repository.SortColumnIndex = Repository.Columns.IndexOf(Repository.Columns("ClientLastFirstName"))
                    Repository.Columns("ClientFirstLastName").Visible = False
                Case False
                    Repository.DisplayMember = "ClientFirstLastName"
                    Repository.Columns("ClientFirstLastName").AllowSort = DefaultBoolean.True
                    Repository.Columns("ClientFirstLastName").SortOrder = ColumnSortOrder.Ascending
                    Repository.SortColumnIndex = Repository.Columns.IndexOf(Repository.Columns("ClientFirstLastName"))
                    Repository.Columns("ClientLastFirstName").Visible = False
            End Select
            ' Clearing the local variable has no effect on the editor, which keeps the settings
            ' made above.
            Repository = Nothing
        End Set
    End Property

    Private Sub LabelControl1_HyperlinkClick(sender As Object, e As HyperlinkClickEventArgs) Handles LabelControl1.HyperlinkClick
        ' Opens the clicked link with the shell's default handler.
        Process.Start(e.Link)
    End Sub
End Class
End Namespace
