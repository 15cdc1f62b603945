' A Windows Forms report window lets the user pick a date range and a display option, fetches
' payment records through a presenter, and shows them in an editable grid where each payment can
' be marked as banked. The presenter is created in Load with this form as its IBankingReport, and
' the interface properties are where the payments table and the lookup sources arrive. The form
' itself validates the inputs, binds the data and handles display. Edits go back through the
' presenter's Save, and the table's changes are then accepted. The grid layout is stored in the
' registry on close and restored on load, and printing and Excel export use the current grid
' contents.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
Public Class BankingReport
    Implements IBankingReport

    ''' <summary>
    ''' Warning flyout created by InitialiseFlyout, added to this form's controls and kept hidden
    ''' until ShowFlyout pops it up.
    ''' </summary>
    Private _fp As ReportFlyoutWarning
    ''' <summary>
    ''' Assigned only in Load, so LoadPaymentRecords and SaveChanges depend on Load having run
    ''' first.
    ''' </summary>
    Dim presenter As BankingReportPresenter
    ''' <summary>
    ''' Registry key for the saved grid layout; Load also uses this key with "Temp" appended to hold
    ''' the layout captured before restoring.
    ''' </summary>
    Dim regKey As String = "Software\symeLin\vellaLix\layouts\BankingReportLayout"

    Sub New()

        InitializeComponent()
        InitialiseFlyout()

        Icon = My.Resources.bpa
        ' Hands the payments view to MainForm's shared helper for its find panel and filter setup.
        MainForm.GridShowFindPanelAndDisableFilters(gvPayments)
    End Sub

    Private Sub btnGo_Click(sender As System.Object, e As System.EventArgs) Handles btnGo.Click

        ' Nothing is fetched for invalid dates, because ValidateInputs has already shown the
        ' reason.
        If ValidateInputs() Then
            Try
                ' The Finally block hides the wait dialog whether the fetch succeeds or throws, so
                ' a failed query never leaves it open.
                MainForm.ShowNewWaitDialog("Generating report...")
                'If appropriate, reload data
                LoadPaymentRecords()
            Catch ex As Exception
                ' Any exception from the fetch is shown to the user with its message instead of
                ' escaping the click handler.
                XtraMessageBox.Show($"Error retrieving report data.{vbCrLf}{ex.Message}", "Banking Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                MainForm.HideNewWaitDialog()
            End Try

        End If
    End Sub

    Private Sub LoadPaymentRecords()
        ' The radio group's EditValue goes to the presenter as an integer; the export code reads
        ' 0, 1 and 2 as All, Unbanked and Banked. Columns are refitted after each fill so the new
        ' content fits.
        presenter.FillBankingReportList(StartDate, EndDate, CInt(rgrpDisplayOption.EditValue))

        gvPayments.BestFitColumns()

    End Sub
    ''' <summary>
    ''' Setting the property replaces the whole table. Binding is suspended while the source is
    ''' swapped, then resumed once, so the grid never binds to the half-changed state.
    ''' </summary>
    Public Property PaymentsList() As System.Data.DataTable Implements IBankingReport.PaymentsList
        Get
            Return _paymentList
        End Get
        Set(ByVal value As System.Data.DataTable)
            Dim bs = PaymentsBindingSource
            bs.SuspendBinding()
            _paymentList = value
            ' DataMember is cleared because the new source is a bare DataTable with no named
            ' member to pick.
            bs.DataMember = ""
            bs.DataSource = _paymentList
            bs.ResumeBinding()
        End Set
    End Property

    Private Property StartDate() As Date
        Get
            Return dteFrom.DateTime
        End Get
        Set(ByVal value As Date)
            dteFrom.DateTime = value
        End Set
    End Property

    Private Property EndDate() As Date
        Get
            Return dteTo.DateTime
        End Get
        Set(ByVal value As Date)
            dteTo.DateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Stops at the first problem after showing a warning, checking the To date, then the From
    ''' date, then the order. Equal dates pass because only EndDate &lt; StartDate fails, so a
    ''' one-day range is accepted. Comparing a Date to Nothing tests for the type's default value.
    ''' </summary>
    Private Function ValidateInputs() As Boolean
        'check date entry
        If EndDate = Nothing OrElse EndDate = Nothing Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", _
             MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf StartDate = Nothing OrElse StartDate = Nothing Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", _
            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        Else
            If EndDate < StartDate Then
                XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub PaymentSummary_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stores the layout on every close, and the next Load reads it back from the same key.
        grdPayments.MainView.SaveLayoutToRegistry(regKey)

    End Sub

    ''' <summary>
    ''' Set by the LayoutUpgrade handler, which the grid raises while restoring a stored layout.
    ''' Load reads it straight after that restore.
    ''' </summary>
    Dim UpdateRequired As Boolean
    Private Sub gvPayments_LayoutUpgrade(sender As System.Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvPayments.LayoutUpgrade

        UpdateRequired = True
    End Sub

    Private Sub PaymentSummary_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The presenter is created before the lookups and dates are set up, so later handlers find
        ' it in place.
        presenter = New BankingReportPresenter(Me)
        PractitionerList = My.MyApplication.ActiveUserList
        ' The default range is the last seven days up to today, so on the 10th of a month it runs
        ' from the 3rd to the 10th.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today
        FillClientEntryList()
        ' The layout the form starts with is saved under the Temp key before the stored layout is
        ' applied. If that restore raises LayoutUpgrade, the saved starting layout is reapplied,
        ' and the stored layout is then restored again in every case.
        grdPayments.MainView.SaveLayoutToRegistry(regKey & "Temp")
        grdPayments.MainView.RestoreLayoutFromRegistry(regKey)

        If UpdateRequired Then
            grdPayments.MainView.RestoreLayoutFromRegistry(regKey & "Temp")
        End If
        grdPayments.MainView.RestoreLayoutFromRegistry(regKey)
    End Sub

    ''' <summary>
    ''' Builds the source for the client entry type lookup in code. It has two rows, with ID 1 for
    ''' Client and ID 3 for Third Party; the grid cells hold the ID and show the Value text.
    ''' </summary>
    Private Sub FillClientEntryList()
        Dim _dtTypes As New DataTable
        With _dtTypes
            .Columns.Add("ID", GetType(Int32))
            .Columns.Add("Value", GetType(String))
        End With

        Dim Row As DataRow = _dtTypes.NewRow()
        Row.Item(0) = 1
        Row.Item(1) = "Client"
        _dtTypes.Rows.Add(Row)

        Dim Row2 As DataRow = _dtTypes.NewRow()
        Row2.Item(0) = 3
        Row2.Item(1) = "Third Party"
        _dtTypes.Rows.Add(Row2)

        ddClientEntryTypeID.DataSource = _dtTypes
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' EndEdit pushes any pending cell edit into the data first, so HasChanges can see it.
        ' Cancel keeps the form open, No closes and drops the edits, and Yes saves and then
        ' closes.
        PaymentsBindingSource.EndEdit()
        If PaymentsDataSet.HasChanges Then
            Dim result = XtraMessageBox.Show("Save before closing?", "Unsaved Changes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Select Case result

                Case DialogResult.Cancel
                    Exit Sub
                Case DialogResult.Yes
                    'commit to changes to the datasource
                    SaveChanges()
            End Select
        End If
        Close()
    End Sub
    ''' <summary>
    ''' AcceptChanges runs after presenter.Save, so the saved edits no longer count toward
    ''' HasChanges. If Save throws, AcceptChanges is skipped and the edits stay pending.
    ''' </summary>
    Private Sub SaveChanges()
        PaymentsBindingSource.EndEdit()
        presenter.Save()
        PaymentsList.AcceptChanges()
    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        If Me.grdPayments.IsPrintingAvailable Then
            ' GetLink builds a new document on each call, so the preview always reflects the grid
            ' as it is now.
            GetLink.ShowRibbonPreview(LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        If grdPayments.IsPrintingAvailable Then
            ' Print the Control explicitly.
            GetLink.PrintDlg()
        Else
            XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

    ''' <summary>
    ''' For rows not marked banked, the banked-date cell is drawn as right-aligned "N/A" and Handled
    ''' suppresses the normal drawing. Banked rows draw as usual.
    ''' </summary>
    Private Sub gvPayments_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvPayments.CustomDrawCell
        Select Case e.Column.FieldName
            Case "GLPaymentBankedDate"
                If CBool(gvPayments.GetRowCellValue(e.RowHandle, "GLPaymentBanked")) = False Then
                    e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    e.Appearance.Options.UseTextOptions = True
                    e.Appearance.DrawString(e.Cache, "N/A", e.Bounds)
                    e.Handled = True
                End If
        End Select
    End Sub

    Public WriteOnly Property PaymentTypesList() As DevExpress.Xpo.XPCollection(Of Data.PaymentTypes) Implements IBankingReport.PaymentTypesList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.PaymentTypes))

            With ddPaymentMethod
                .DataSource = value

                .DisplayMember = "PaymentType"
                .ValueMember = "PaymentTypeGUID"
                ' PopulateColumns builds the lookup columns from the data source, and the first of
                ' them is then hidden. The lookup shows PaymentType and stores PaymentTypeGUID.
                .PopulateColumns()
                .Columns(0).Visible = False
                .ShowHeader = False
            End With
        End Set
    End Property

    Public WriteOnly Property LocationsList() As DevExpress.Xpo.XPCollection(Of Data.Locations) Implements IBankingReport.LocationsList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.Locations))

            With ddLocation
                .DataSource = value
                ' Here the columns are populated before DisplayMember and ValueMember are set. The
                ' first column is hidden, the lookup shows Location, and it stores LocationID.
                .PopulateColumns()
                .Columns(0).Visible = False

                .DisplayMember = "Location"
                .ValueMember = "LocationID"
                .ShowHeader = False
            End With
        End Set
    End Property

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveChanges()
    End Sub

    Public WriteOnly Property ClientList() As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements IBankingReport.ClientList
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))

            Dim showLastFirst = True
            With ddClient
                .DataSource = value
                ' The application's name-order setting picks which name column is visible and
                ' displayed: last-first when True, first-last otherwise. The stored value is the
                ' client GUID in both cases.
                Select Case My.MyApplication.MPS.ClientNameLastFirst
                    Case True
                        If showLastFirst = True Then
                            .Columns("ClientLastFirstName").Visible = True
                            .Columns("ClientFirstLastName").Visible = False
                            .DisplayMember = "ClientLastFirstName"
                        End If
                    Case False
                        .Columns("ClientLastFirstName").Visible = False
                        .Columns("ClientFirstLastName").Visible = True
                        .DisplayMember = "ClientFirstLastName"
                End Select

                .ValueMember = Client.Fields.ClientGUID.PropertyName ' "ClientGUID"
                .SortColumnIndex = 0
                .ShowHeader = False
            End With
        End Set
    End Property

    Private Sub ddBanked_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ddBanked.CheckedChanged
        ' PostEditor commits the checkbox's new state into the row before it is read back.
        ' Checking stamps today's date, and unchecking clears it.
        gvPayments.PostEditor()
        If CBool(gvPayments.GetFocusedRowCellValue(colPaymentBanked)) Then
            gvPayments.SetFocusedRowCellValue(colPaymentBankedDate, Date.Today)
        Else
            gvPayments.SetFocusedRowCellValue(colPaymentBankedDate, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Draws a fixed message across the empty-rows area whenever the view has no rows to show.
    ''' </summary>
    Private Sub gvPayments_CustomDrawEmptyForeground(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs) Handles gvPayments.CustomDrawEmptyForeground
        Dim defaultText = "No data available for the selected timeframe"
        Dim pView As GridView = CType(sender, GridView)
        Dim vi As GridViewInfo = CType(pView.GetViewInfo(), GridViewInfo)
        Dim fnt As New Font("Tahoma", 8.0!, FontStyle.Regular)
        Dim rect As Rectangle = vi.ViewRects.EmptyRows
        e.Graphics.DrawString(defaultText, fnt, Brushes.Black, rect)
    End Sub

    Private Sub gvPayments_ShowingEditor(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles gvPayments.ShowingEditor
        ' Blocks editing of the banked date on unbanked rows, matching the "N/A" drawn in
        ' CustomDrawCell. For those rows the date changes only through the banked checkbox.
        If CType(sender, GridView).FocusedColumn.Name = colPaymentBankedDate.Name Then
            If CBool(gvPayments.GetFocusedRowCellValue(colPaymentBanked)) = False Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub chkShowNotes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowNotes.CheckedChanged
        gvPayments.OptionsView.ShowPreview = chkShowNotes.Checked
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        Dim activeViewCaption As String = "Report"

        ' The file name is a prefix plus both dates as yyyyMMdd, so option 1 gives
        ' "UnbankedPayments_" followed by the From and To dates as eight digits each. Any other
        ' value keeps "Report".
        Select Case CType(rgrpDisplayOption.EditValue, Integer)
            Case 0 'All
                activeViewCaption = "AllPayments" & "_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd")
            Case 1 'Unbanked
                activeViewCaption = "UnbankedPayments" & "_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd")
            Case 2 'Banked
                activeViewCaption = "BankedPayments" & "_" & Format(dteFrom.DateTime, "yyyyMMdd") & "_" & Format(dteTo.DateTime, "yyyyMMdd")
        End Select


        MainForm.ExportReportToExcel(grdPayments.DefaultView, activeViewCaption, Nothing)
    End Sub

    ''' <summary>
    ''' Each call creates a new printing system and link bound to the grid, attaches the header and
    ''' footer handlers, and sets A4 landscape with 25-unit margins.
    ''' </summary>
    Private Function GetLink() As DevExpress.XtraPrinting.PrintableComponentLink
        Dim ps = New DevExpress.XtraPrinting.PrintingSystem
        Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
        ' Assign a GridControl to the PrintableComponentLink.
        Link.Component = Me.grdPayments

        AddHandler Link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler Link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        Link.PaperKind = System.Drawing.Printing.PaperKind.A4
        With Link.Margins
            .Left = 25
            .Right = 25
            .Top = 25
            .Bottom = 25
        End With
        Link.Landscape = True

        ' The document is generated only after the handlers and page setup are in place, so they
        ' shape every page.
        Link.CreateDocument()

        Return Link
    End Function

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        ' The header uses the selected radio item's description and both dates without their time.
        ' It is drawn bold and centred across the full page width in a band 50 units high.
        Dim filterText As String = rgrpDisplayOption.Properties.Items(rgrpDisplayOption.SelectedIndex).Description

        Dim caption As String = "Banking Report - " & filterText & " - " & dteFrom.DateTime.Date.ToShortDateString & " - " & dteTo.DateTime.Date.ToShortDateString
        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(caption, System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim f As String = "Page {0} of {1}"
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        ' The zero-width rectangle, together with AutoWidth, lets each brick size itself to its
        ' text. The "Page x of y" brick sits at the right edge and the print date and time at the
        ' left.
        Dim footerRect As New RectangleF(0, 0, 0, e.Graph.Font.Height)

        Dim pb As PageInfoBrick
        pb = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, f, Color.Black, footerRect, BorderSide.None)
        pb.Alignment = BrickAlignment.Far
        pb.AutoWidth = True

        Dim pbDate As PageInfoBrick
        pbDate = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, footerRect, BorderSide.None)
        pbDate.Alignment = BrickAlignment.Near
        pbDate.AutoWidth = True
    End Sub

    Public WriteOnly Property InvoiceList() As DevExpress.Xpo.XPView Implements IBankingReport.InvoiceList
        Set(value As DevExpress.Xpo.XPView)
            ' The invoice lookup shows GLID and stores GLGUID, and its first column is hidden.
            With ddInvoiceID
                .DataSource = value
                .DisplayMember = GeneralLedger.Fields.GLID.PropertyName
                .ValueMember = GeneralLedger.Fields.GLGUID.PropertyName
                .Columns(0).Visible = False
                .ShowHeader = False
            End With
        End Set
    End Property

    ''' <summary>
    ''' Not part of IBankingReport; Load fills it from the application's active user list. The
    ''' lookup stores UserID and shows UserFirstLastName.
    ''' </summary>
    Public WriteOnly Property PractitionerList() As XPCollection(Of Data.Users)
        Set(ByVal value As XPCollection(Of Data.Users))

            With ddPractitionerList
                .DataSource = value
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"

            End With
        End Set
    End Property

    Private Sub ddLinkToPayment_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles ddLinkToPayment.OpenLink
        ' Reads the focused row's GL GUID, transaction type ID and client GUID, and casts them
        ' directly, so each must hold a value.
        Dim lGLGUID As Guid = CType(gvPayments.GetFocusedDataRow().Item("GLGUID"), Guid)
        Dim lTTid As TransactionType = CInt(gvPayments.GetFocusedDataRow().Item("GLTransactionTypeID"))
        Dim lClientGUID As Guid = CType(gvPayments.GetFocusedDataRow().Item("ClientGUID"), Guid)

        OpenRecord(lClientGUID, lGLGUID, lTTid)
    End Sub

    ''' <summary>
    ''' Uses the default form instance, so repeated opens reuse the same invoice window. It is shown
    ''' inside the main MDI window before the record is loaded into it.
    ''' </summary>
    Private Shared Sub OpenRecord(ByVal lClientGUID As Guid, ByVal lGLGUID As Guid, ByVal lTransactionType As TransactionType)
        With My.Forms.InvoiceMasterForm
            .MdiParent = My.Forms.MainForm
            .Show()
            .LoadGLRecord(lClientGUID, lGLGUID, lTransactionType)
            .Activate()
        End With
    End Sub

    Private Sub chkFilter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFilter.CheckedChanged
        ' Turns the auto-filter row on or off together with the header filter buttons and the
        ' filter panel. When unchecked, the filter panel is never shown.
        gvPayments.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked Then
            gvPayments.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
            gvPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvPayments.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        End If
    End Sub

    ''' <summary>
    ''' Backing field for PaymentsList, replaced whole by that property's setter.
    ''' </summary>
    Dim _paymentList As DataTable
    Dim TotalIncome As Decimal

    Public ReadOnly Property UserID() As Integer Implements IBankingReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property


    Public Sub ShowFlyout()
        _fp.FlyoutPanel1.ShowPopup()
    End Sub


    ''' <summary>
    ''' The flyout is owned by this form, added to its controls and then hidden, so ShowFlyout only
    ''' has to pop it up.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IVellaLixReports.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        _fp.FlyoutPanel1.OwnerControl = Me
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

End Class
End Namespace
