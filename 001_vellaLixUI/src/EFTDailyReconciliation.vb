' Builds a daily EFT reconciliation screen for one date and one merchant ID. Go asks the presenter
' for ledger EFT rows and binds them to the left grid (gvEFTReport). It then asks MainForm for the
' payment terminal's reconciliation detail and binds that to the right grid (gvTyroOutput).
' Reconcile pairs rows across the two grids by reference and amount, colours them green or red
' through named format rules, and writes Reconciled = 1 to GeneralLedger for matched rows. Go must
' run before Reconcile, because Reconcile only reads what the grids hold. Load restores both grid
' layouts and Close saves them.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Text
Imports vellaLix.Data
Imports vellaLix.ExceptionMng
Imports vellaLix.EventsMng
Imports vellaLix.ApplicationMain
Imports DevExpress.Utils
Imports MPRecalls
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI
''' <summary>
''' Serves as the view for EFTDailyReconciliationPresenter and as an IReport that owns a warning
''' flyout.
''' </summary>
Public Class EFTDailyReconciliation
    Implements IEFTDailyReconciliation, IReport
#Region " Variables for the form "
    ''' <summary>
    ''' Created in InitialiseFlyout and shown by ShowFlyout, so ShowFlyout relies on the constructor
    ''' having run InitialiseFlyout first.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

    Private presenter As EFTDailyReconciliationPresenter

    ''' <summary>
    ''' Registry keys for the saved grid layouts; Load also writes copies under the same keys with a
    ''' "Temp" suffix.
    ''' </summary>
    Dim regKeyEFTReport_Left As String = "Software\symeLin\vellaLix\layouts\EFTDailyReconciliationPresenterReport_Left"
    Dim regKeyEFTReport_Right As String = "Software\symeLin\vellaLix\layouts\EFTDailyReconciliationPresenterReport_Right"

    ''' <summary>
    ''' Set by the LayoutUpgrade handler while Load restores the left layout, and read straight
    ''' afterwards to decide whether to revert to the designer layout.
    ''' </summary>
    Dim UpdateRequired As Boolean
    ''' <summary>
    ''' Holds the last table bound to the left grid; it stays Nothing until Go succeeds, and the CSV
    ''' button checks for that.
    ''' </summary>
    Dim _eFTData As System.Data.DataTable

    ''' <summary>
    ''' Reads and writes the date editor directly, so the report date is always whatever dteFrom
    ''' currently shows.
    ''' </summary>
    Private Property StartDate As Date
        Get
            Return Me.dteFrom.DateTime
        End Get
        Set(ByVal value As Date)
            Me.dteFrom.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' The value part of the selected combo item, which LoadMerchantIDs fills with merchant ID
    ''' strings.
    ''' </summary>
    Private Property MerchantID As Object
        Get
            Return Me.ddMerchantID.EditValue
        End Get
        Set(ByVal value As Object)
            Me.ddMerchantID.EditValue = value
        End Set
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' InitializeComponent must come first, because the flyout is attached to LayoutControl1 and
    ''' the presenter receives this form as its view.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitialiseFlyout()

        Me.Icon = My.Resources.bpa

        MainForm.GridShowFindPanelAndDisableFilters(Me.gvEFTReport)

        Me.presenter = New EFTDailyReconciliationPresenter(Me)

        ' Fills the ddClient lookup through the ClientList setter.
        Me.ClientList = Data.vwClientList.GetUserVisibleClientList(False, False, True, True, False, -1)

        ' Together with the MinValue set in Load, this limits the selectable date to the last week
        ' up to today.
        dteFrom.Properties.MaxValue = Today

    End Sub

#End Region

#Region " Form control events "
    ''' <summary>
    ''' Validates the inputs, fetches both data sets under a wait dialog and binds them;
    ''' reconciliation is a separate step on btnReconcile.
    ''' </summary>
    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click

        If Not ValidateInputs() Then
            Exit Sub
        End If

        Try
            MainForm.ShowNewWaitDialog("Generating report...")
            ' The CStr conversion relies on ValidateInputs having rejected a missing or empty
            ' merchant ID.
            Dim eFTPOSReportFromXpoView = Me.presenter.GetEFTReport(Me.StartDate, CStr(Me.MerchantID))

            Dim dataTableBuilder As New MPPresenter.DataTableBuilder

            ' Assigning EFTData also binds the table to grdEFTReport, so BestFitColumns sizes
            ' columns to the new rows.
            Me.EFTData = dataTableBuilder.GetDataTable(eFTPOSReportFromXpoView)
            Me.gvEFTReport.BestFitColumns()

            ' The right grid is filled from MainForm using the same date and merchant ID, and only
            ' its transaction list is kept.
            Dim ReconciliationDetailList = MainForm.GetTyroReconcilliationDetail(Me.StartDate, CStr(Me.MerchantID)).transaction

            Me.ReconciliationdetailTransactionBindingSource.DataSource = ReconciliationDetailList


        Catch ex As Exception
            ' Any failure from either fetch lands here; if the second fetch fails, the left grid
            ' keeps the rows it was already given.
            XtraMessageBox.Show(String.Format("Error retrieving data.{0}{1}", vbNewLine, ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success and on error alike, so the wait dialog never stays open.
            MainForm.HideNewWaitDialog()

        End Try

    End Sub

    ''' <summary>
    ''' Shows a warning and returns False on the first missing input, so the caller can just exit.
    ''' </summary>
    Private Function ValidateInputs() As Boolean

        ' A Date compared with Nothing is compared with Date.MinValue, which is what an empty date
        ' editor gives back.
        If Me.StartDate = Nothing Or Me.StartDate = Nothing Then
            XtraMessageBox.Show("Report date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Rejects both no selection and a selected value that converts to an empty string.
        If Me.MerchantID Is Nothing OrElse String.IsNullOrEmpty(CType(Me.MerchantID, String)) Then
            XtraMessageBox.Show("Merchant ID must be selected", "No Merchant ID Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Assigning to the function name sets the return value to True once both checks pass.
        ValidateInputs = True

    End Function

#Region "Form Events"

    ''' <summary>
    ''' Saves both layouts on every close, so column changes made in this session come back next
    ''' time through Load.
    ''' </summary>
    Private Sub EFTReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Save the grid layout
        gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left)
        gvTyroOutput.SaveLayoutToRegistry(regKeyEFTReport_Right)

    End Sub

    ''' <summary>
    ''' Fills the merchant list, sets the date window, restores the grid layouts and attaches the
    ''' shared lookup editors.
    ''' </summary>
    Private Sub EFTReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If LoadMerchantIDs() Then
            ' The default merchant ID is also the value of the first item LoadMerchantIDs adds, so
            ' this selects that item.
            ddMerchantID.EditValue = My.MyApplication.MPS.TyroMerchantID
        Else
            XtraMessageBox.Show("No Tyro Merchant ID available on this system" & vbCrLf &
                                "Please enter the Tyro Merchant ID and pair your computer via the Tyro Control Panel applet.",
                                "Merchant ID not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Close is posted through BeginInvoke so it runs after Load returns; the rest of this
            ' handler still runs in the meantime.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If


        ' For example, if today is day 10 of a month, the earliest date that can be picked is day
        ' 3.
        Me.dteFrom.Properties.MinValue = DateAdd(DateInterval.Day, -7, Date.Today)
        Me.dteFrom.DateTime = Date.Today

        ' Populate the grid
        gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left & "Temp")
        gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left)
        gvTyroOutput.SaveLayoutToRegistry(regKeyEFTReport_Right & "Temp")
        gvTyroOutput.RestoreLayoutFromRegistry(regKeyEFTReport_Right)

        ' UpdateRequired comes from the LayoutUpgrade event, which is wired only to gvEFTReport,
        ' but when it is set both grids go back to their Temp copies.
        If UpdateRequired Then

            gvTyroOutput.RestoreLayoutFromRegistry(regKeyEFTReport_Right & "Temp")
            gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left & "Temp")

        End If


        ' Setup common item repository for look up columns
        grdEFTReport.ExternalRepository = MainForm.mpPersistentRepository
        colLocationID.ColumnEdit = grdEFTReport.ExternalRepository.Items("ddLocationsAll")
        colPractitionerID.ColumnEdit = grdEFTReport.ExternalRepository.Items("ddUsersAll")

    End Sub

    ''' <summary>
    ''' Returns False without adding any items when no default merchant ID is configured, and Load
    ''' then closes the form.
    ''' </summary>
    Private Function LoadMerchantIDs() As Boolean

        Dim DefaultTyroMerchantID As String = My.MyApplication.MPS.TyroMerchantID
        If String.IsNullOrEmpty(DefaultTyroMerchantID) Then
            Return False
        End If

        ' The display text is "Default - (id)" and the edit value is the bare ID, so MerchantID
        ' always yields just the ID.
        ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(String.Format("Default - ({0})", DefaultTyroMerchantID), DefaultTyroMerchantID))

        For Each user In My.MyApplication.PractitionerList
            ' Adds a practitioner only when they do not use the business ID and have their own ID.
            ' An ID equal to the default is still added as a second item with the same value.
            If user.UseBusinessTyroMerchantID = False AndAlso Not String.IsNullOrEmpty(user.UserTyroMerchantID) Then
                Dim TyroMerchantID = user.UserTyroMerchantID
                ddMerchantID.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(String.Format("{0} - ({1})", user.UserFirstLastName, TyroMerchantID), TyroMerchantID))
            End If
        Next

        LoadMerchantIDs = True

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Previews the left grid through the custom link built by GetLink, which adds a centred title
    ''' and a page/date footer.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        ' Check whether the GridControl can be previewed.
        If Not Me.grdEFTReport.IsPrintingAvailable Then
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' Open the Preview window.

        Dim link As PrintableComponentLink = GetLink()

        link.ShowRibbonPreview(MyBase.LookAndFeel)
    End Sub

#End Region

#Region "Export and Print"

    ''' <summary>
    ''' Wraps the left grid in a new printing system as landscape A4 with 25-unit margins, and
    ''' attaches the header and footer handlers before it builds the document.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As New PrintingSystem()

        Dim link As PrintableComponentLink = New PrintableComponentLink(ps)

        link.Component = Me.grdEFTReport

        AddHandler link.CreateReportHeaderArea, AddressOf Me.PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf Me.PrintableComponentLink1_CreateMarginalFooterArea
        link.PaperKind = System.Drawing.Printing.PaperKind.A4
        Dim mg As System.Drawing.Printing.Margins = link.Margins

        ' Set the page margins.
        mg.Left = 25
        mg.Right = 25
        mg.Top = 25
        mg.Bottom = 25
        link.Landscape = True

        ' The document must be created here so that ShowRibbonPreview has pages to show.
        link.CreateDocument()

        Return link
    End Function

    ''' <summary>
    ''' Uses the grid's own preview, so its layout comes from the PrintInitialize handler and not
    ''' from GetLink.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrintLeft.Click
        ' Check whether the GridControl can be previewed.
        If Not Me.grdEFTReport.IsPrintingAvailable Then
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' Open the Preview window.
        Me.grdEFTReport.ShowRibbonPrintPreview()
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Uses only the date part of dteFrom, in the machine's short date format.
        Dim reportHeader As String = "NDIS Report - " & Me.dteFrom.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        Dim fnt As New Font("Tahoma", 12, FontStyle.Bold)
        e.Graph.Font = fnt
        ' A band 50 units tall spanning the full printable width, with the text centred in it.
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, r, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Specify the content.
        Dim pageInfoFormat As String = "Page {0} of {1}"

        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        ' The zero width works because both bricks use AutoWidth. Far alignment places the page
        ' count on the right, and Near places the print date and time on the left.
        Dim r As New System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height)

        Dim pageInfoBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageInfoFormat, Color.Black, r, BorderSide.None)
        pageInfoBrick.Alignment = BrickAlignment.Far
        pageInfoBrick.AutoWidth = True
        Dim DateTimeBrick As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, BorderSide.None)
        DateTimeBrick.Alignment = BrickAlignment.Near
        DateTimeBrick.AutoWidth = True
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Shared by both grid views; it paints the message in the empty-rows area whenever a view has
    ''' no rows to show.
    ''' </summary>
    Private Sub gvEFTReport_CustomDrawEmptyForeground(sender As Object, e As CustomDrawEventArgs) Handles gvEFTReport.CustomDrawEmptyForeground, gvTyroOutput.CustomDrawEmptyForeground

        Dim message As String = "No data available for the selected date"

        Dim vi As GridViewInfo = DirectCast(CType(sender, GridView).GetViewInfo(), GridViewInfo)
        Dim f As New Font("Tahoma", 8, FontStyle.Regular)
        e.Graphics.DrawString(message, f, Brushes.Black, vi.ViewRects.EmptyRows)
    End Sub

    Private Sub btnCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSV.Click
        ' Only the left table is checked, so the right grid is exported even when it is empty.
        If IsNothing(_eFTData) Then
            XtraMessageBox.Show("No Data to Export", "EFT Export")
        Else
            ' Opens two save dialogs in turn, and each file name ends with the report date as
            ' year, month and day digits.
            ExportReportToCSV(Me.grdEFTReport.DefaultView, String.Format("EFTReport_{0}", Format(Me.dteFrom.DateTime, "yyyyMMdd")))
            ExportReportToCSV(Me.grdTyroOutput.DefaultView, String.Format("TyroReport_{0}", Format(Me.dteFrom.DateTime, "yyyyMMdd")))
        End If
    End Sub


    ''' <summary>
    ''' The presenter and btnGo set this; an empty DataMember binds the table itself.
    ''' </summary>
    Public WriteOnly Property EFTData As DataTable Implements IEFTDailyReconciliation.EFTData
        Set(ByVal value As System.Data.DataTable)
            _eFTData = value
            grdEFTReport.DataSource = _eFTData
            grdEFTReport.DataMember = ""
        End Set
    End Property

    ''' <summary>
    ''' Raised when a restored layout is older than the grid's current layout version.
    ''' </summary>
    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvEFTReport.LayoutUpgrade
        UpdateRequired = True
    End Sub

    ''' <summary>
    ''' Turns the auto filter row, the header filter buttons and the filter panel on or off together
    ''' for the left grid only.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        gvEFTReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvEFTReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            gvEFTReport.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default

        Else
            gvEFTReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvEFTReport.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never

        End If

    End Sub

    ''' <summary>
    ''' Reports the logged-in user's ID to IReport callers.
    ''' </summary>
    Public ReadOnly Property UserID As Integer Implements IReport.UserID
        Get
            UserID = My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' Adds the flyout to this form with LayoutControl1 as its owner and hides it straight away, so
    ''' it appears only through ShowFlyout.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout

        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)

    End Sub

    ''' <summary>
    ''' Shared helper that asks for a target file and exports the given view as comma-separated text
    ''' in the system default encoding.
    ''' </summary>
    Public Shared Sub ExportReportToCSV(ByVal theGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal initialFilename As String)

        Dim saveFileDialog1 As New SaveFileDialog

        Try
            With saveFileDialog1
                .Title = "Save to location..."
                .AddExtension = True
                .DefaultExt = "csv"
                .FileName = initialFilename
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .Filter = "Comma Delimited (*.csv)|*.csv"

                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso (Not String.IsNullOrEmpty(.FileName)) Then
                    ' Rebuilds the path from the directory and the bare file name, so any
                    ' extension the user typed is replaced; for example, a file chosen as
                    ' report.txt is saved as report.csv.
                    theGridView.ExportToCsv(String.Format("{0}\{1}.csv", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), New DevExpress.XtraPrinting.CsvExportOptions(",", Encoding.Default))
                End If

            End With
        Catch ex As Exception
            ' Export errors are shown as an information message instead of being thrown to the
            ' caller.
            XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally

            ' Disposes the dialog whether or not the export succeeded.
            saveFileDialog1.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Called by the constructor to bind the client lookup.
    ''' </summary>
    Public WriteOnly Property ClientList As ICollection(Of UserVisibleClientList) Implements IEFTDailyReconciliation.ClientList
        Set(ByVal value As ICollection(Of UserVisibleClientList))
            Me.ddClient.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Clears the colour rules from any earlier run, then reconciles the grids and saves the
    ''' matches.
    ''' </summary>
    Private Sub btnReconcile_Click(sender As Object, e As EventArgs) Handles btnReconcile.Click

        ' Walks backwards so that RemoveAt does not shift rules not yet checked; with three rules
        ' the indices go 2, 1, 0.
        Dim i As Integer = Me.gvEFTReport.FormatRules.Count - 1
        Do Until i < 0
            If Me.gvEFTReport.FormatRules(i).Name.StartsWith("lhs_") Then
                Me.gvEFTReport.FormatRules.RemoveAt(i)
            End If
            i -= 1
        Loop

        i = Me.gvTyroOutput.FormatRules.Count - 1
        Do Until i < 0
            If Me.gvTyroOutput.FormatRules(i).Name.StartsWith("rhs_") Then

                Me.gvTyroOutput.FormatRules.RemoveAt(i)
            End If
            i -= 1
        Loop

        ' Reconcile must run first, because it sets the colReconciled cells that UpdateReconciled
        ' reads.
        Reconcile()

        UpdateReconciled()

    End Sub

    Private Sub dteFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dteFrom.EditValueChanged
        ' Enables reconciling only for dates later than eight days ago; if today is day 10, days 3
        ' to 10 qualify and day 2 does not.
        Me.btnReconcile.Enabled = (Me.dteFrom.DateTime > DateAdd(DateInterval.Day, -8, Today))
    End Sub

    ''' <summary>
    ''' Runs two passes over the visible rows. The first marks each left row green if a right row
    ''' has the same reference and amount, or red if none does. The second marks right rows red when
    ''' no left row matches them.
    ''' </summary>
    Private Sub Reconcile()

        ' ▲ eftRow, ▼ tyroRow
        ' If no matching t, eftRow.Status = Red
        ' If no matching e, tyroRow.Status = Red
        ' lhs_ means apply rule to Left Hand Side/eFTPOS Grid

        Dim visibleRowIndex As Integer = 0
        ' GetVisibleRowHandle returns Int32.MinValue, the grid's invalid handle, once the index
        ' runs past the last visible row, and that value ends each loop.
        Dim eftRow As Integer = gvEFTReport.GetVisibleRowHandle(visibleRowIndex)
        Do Until eftRow = Int32.MinValue
            Dim eFTPOSReference As String = gvEFTReport.GetRowCellValue(eftRow, colReferenceNumber)
            Dim eFTPOSTransactionType As String = gvEFTReport.GetRowCellValue(eftRow, colTransactionType)
            Dim eFTPOSAmount As Decimal = gvEFTReport.GetRowCellValue(eftRow, colGLAmount)

            ' A ledger row of type "r" is compared as a negative amount, so a 50.00 row of that
            ' type matches a right-hand amount of -50.00.
            If eFTPOSTransactionType.Equals("r") Then
                eFTPOSAmount = eFTPOSAmount * -1
            End If

            Dim visibleTyroRowIndex As Integer = 0
            Dim tyroRow As Integer = gvTyroOutput.GetVisibleRowHandle(visibleTyroRowIndex)
            Dim matchFound As Boolean = False
            Do Until tyroRow = Int32.MinValue
                Dim tyroReference As String = gvTyroOutput.GetRowCellValue(tyroRow, coltyroreference)
                Dim tyroAmount As Decimal = gvTyroOutput.GetRowCellValue(tyroRow, colamount1)
                ' A row matches only when both reference and amount are equal, and the first match
                ' ends the inner search.
                If eFTPOSReference = tyroReference AndAlso eFTPOSAmount = tyroAmount Then
                    ' Match found
                    matchFound = True
                    ' Stored in the grid cell so UpdateReconciled can later find the matched rows.
                    gvEFTReport.SetRowCellValue(eftRow, colReconciled, True)

                    ' Rules are named after the reference, so one rule colours every row in the
                    ' grid whose reference equals that value.
                    If IsNothing(Me.gvEFTReport.FormatConditions("lhs_GFR" & tyroReference)) Then

                        Dim gfr As New GridFormatRule
                        gfr.Name = "lhs_GFR" & tyroReference
                        gfr.ApplyToRow = True
                        gfr.Column = colReferenceNumber
                        Dim formatRule2 As New FormatConditionRuleValue
                        With formatRule2
                            .Condition = FormatCondition.Equal
                            .PredefinedName = "Green Fill"
                            .Value1 = tyroReference
                        End With
                        gfr.Rule = formatRule2
                        Me.gvEFTReport.FormatRules.Add(gfr)
                    End If

                    If IsNothing(Me.gvEFTReport.FormatConditions("rhs_GFR" & tyroReference)) Then
                        Dim gfr As New GridFormatRule
                        gfr.Name = "rhs_GFR" & tyroReference
                        gfr.ApplyToRow = True
                        gfr.Column = coltyroreference

                        Dim formatRule2 As New FormatConditionRuleValue
                        With formatRule2
                            .Condition = FormatCondition.Equal
                            .PredefinedName = "Green Fill"
                            .Value1 = tyroReference
                        End With
                        gfr.Rule = formatRule2
                        Me.gvTyroOutput.FormatRules.Add(gfr)
                    End If


                    Exit Do
                End If
                visibleTyroRowIndex = gvTyroOutput.GetNextVisibleRow(visibleTyroRowIndex)
                tyroRow = Me.gvTyroOutput.GetVisibleRowHandle(visibleTyroRowIndex)
            Loop
            ' A left row with no match gets a red rule keyed by its own reference.
            If Not matchFound Then
                ' No match found
                If IsNothing(Me.gvEFTReport.FormatConditions("lhs_GFR" & eFTPOSReference)) Then
                    Dim gfr As New GridFormatRule
                    gfr.Name = "lhs_GFR" & eFTPOSReference
                    gfr.ApplyToRow = True
                    gfr.Column = colReferenceNumber

                    Dim formatRule2 As New FormatConditionRuleValue
                    With formatRule2
                        .Condition = FormatCondition.Equal
                        .PredefinedName = "Red Fill"
                        .Value1 = eFTPOSReference
                    End With
                    gfr.Rule = formatRule2
                    Me.gvEFTReport.FormatRules.Add(gfr)
                End If

            End If
            ' GetNextVisibleRow steps the visible index; the handle is looked up again from it.
            visibleRowIndex = gvEFTReport.GetNextVisibleRow(visibleRowIndex)
            eftRow = gvEFTReport.GetVisibleRowHandle(visibleRowIndex)
        Loop

        ' Reset counters
        visibleRowIndex = 0
        ' Second pass starts over at the first visible right row.
        Dim tyroRow1 As Integer = gvTyroOutput.GetVisibleRowHandle(visibleRowIndex)
        ' Highlight any entries in the right grid
        Do Until tyroRow1 = Int32.MinValue
            ' Get the row details for each "Tyro" grid
            Dim matchFound As Boolean = False
            Dim tyroReference As String = gvTyroOutput.GetRowCellValue(tyroRow1, coltyroreference)
            Dim tyroAmount As Decimal = gvTyroOutput.GetRowCellValue(tyroRow1, colamount1)

            ' Check matches from the EFTPOS grid
            Dim visibleRowIndex1 As Integer = 0
            Dim eftRow1 As Integer = gvEFTReport.GetVisibleRowHandle(visibleRowIndex1)
            Do Until eftRow1 = Int32.MinValue
                Dim eFTPOSReference As String = gvEFTReport.GetRowCellValue(eftRow1, colReferenceNumber)
                Dim eFTPOSAmount As Decimal = gvEFTReport.GetRowCellValue(eftRow1, colGLAmount)
                If eFTPOSReference = tyroReference AndAlso eFTPOSAmount = tyroAmount Then
                    ' Match found
                    matchFound = True


                    Exit Do
                End If
                visibleRowIndex1 = gvEFTReport.GetNextVisibleRow(visibleRowIndex1)
                eftRow1 = gvEFTReport.GetVisibleRowHandle(visibleRowIndex1)
            Loop
            If Not matchFound Then

                ' A right row found in neither pass gets a red rule keyed by its reference.
                If IsNothing(Me.gvEFTReport.FormatConditions("rhs_GFR" & tyroReference)) Then
                    Dim gfr As New GridFormatRule
                    gfr.Name = "rhs_GFR" & tyroReference
                    gfr.ApplyToRow = True
                    gfr.Column = coltyroreference
                    Dim formatRule2 As New FormatConditionRuleValue
                    With formatRule2
                        .Condition = FormatCondition.Equal
                        .PredefinedName = "Red Fill"
                        .Value1 = tyroReference
                    End With
                    gfr.Rule = formatRule2
                    Me.gvTyroOutput.FormatRules.Add(gfr)
                End If


            End If

            visibleRowIndex = gvTyroOutput.GetNextVisibleRow(visibleRowIndex)
            tyroRow1 = gvTyroOutput.GetVisibleRowHandle(visibleRowIndex)

        Loop

    End Sub

    ''' <summary>
    ''' Saves the matches: for each visible left row whose Reconciled cell is True, it runs an
    ''' update that flags that ledger row by its GLGUID.
    ''' </summary>
    Private Sub UpdateReconciled()

        Dim i As Integer = 0
        Dim intRowHandle As Integer = gvEFTReport.GetVisibleRowHandle(i)
        ' The unit of work uses the default data layer, and ExecuteNonQuery sends each update as
        ' soon as it is called.
        Dim uWork As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)


        Do Until intRowHandle = Int32.MinValue
            ' Rows hidden by a filter are never visited, so they are not updated even if Reconcile
            ' marked them.
            Dim recon As Boolean = gvEFTReport.GetRowCellValue(intRowHandle, colReconciled)


            If recon Then

                Dim glGuid As Guid
                ' Rows whose GLGUID cell does not parse as a Guid are skipped without a message.
                If Guid.TryParse(Convert.ToString(gvEFTReport.GetRowCellValue(intRowHandle, colGLGUID)), glGuid) Then
                    uWork.ExecuteNonQuery(String.Format("UPDATE GeneralLedger SET Reconciled = 1 WHERE GLGUID = '{0}'", glGuid))
                End If
            End If

            i = gvEFTReport.GetNextVisibleRow(i)
            intRowHandle = gvEFTReport.GetVisibleRowHandle(i)
        Loop

    End Sub

    ''' <summary>
    ''' Shows the right grid's own preview, formatted by PrintInitialize.
    ''' </summary>
    Private Sub btnPrintRight_Click(sender As Object, e As EventArgs) Handles btnPrintRight.Click
        ' Check whether the GridControl can be previewed.
        If Not Me.grdEFTReport.IsPrintingAvailable Then
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Me.grdTyroOutput.ShowRibbonPrintPreview()
    End Sub

    ''' <summary>
    ''' Shared by both views: sets landscape A4 with 50-unit margins, and fills the three header and
    ''' footer slots (left, centre, right).
    ''' </summary>
    Private Sub gridView1_PrintInitialize(sender As Object, e As PrintInitializeEventArgs) Handles gvTyroOutput.PrintInitialize, gvEFTReport.PrintInitialize

        Dim ps As PrintingSystemBase = TryCast(e.PrintingSystem, PrintingSystemBase)
        ps.PageSettings.Landscape = True
        ps.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        ps.PageSettings.LeftMargin = 50
        ps.PageSettings.RightMargin = 50
        ps.PageSettings.TopMargin = 50
        ps.PageSettings.BottomMargin = 50

        ' Only the right footer slot has content, a page number and page count.
        e.Link.PageHeaderFooter.Footer.Content.AddRange(New String() {"", "", "Pages: [Page # of Pages #]"})
        ' The centre header slot shows the report date from dteFrom.
        e.Link.PageHeaderFooter.Header.Content.AddRange(New String() {"", "EFT Transactions - " & StartDate.ToShortDateString(), ""})

    End Sub

End Class
End Namespace
