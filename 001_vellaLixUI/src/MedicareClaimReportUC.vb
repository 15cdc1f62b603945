' Shows Medicare claim report data in four grids (all, complete, failed, pending). All four are
' bound to the same XPView, and each view has its own status filter. The Get Data button calls
' GetData, which checks a custom date range and creates a presenter with this form as its view.
' The presenter reads FilterValue, FromDate, ToDate and UserID and pushes rows back through
' ReportData. _presenter is assigned only in GetData, so the per-row status check uses the
' presenter from the latest load and then reloads through GetData.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports MPData
Imports DevExpress.Xpo
Imports DevExpress.LookAndFeel
Imports vellaLix.UI.PractitionerScheduleUC
Imports DevExpress.XtraSpellChecker
Imports DevExpress.Pdf
Imports RecurrenceInfo = DevExpress.XtraScheduler.RecurrenceInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Utils.Commands
Imports DevExpress.XtraPrinting.Links
Imports MPData.Entities.ValidatorTyro_Result
Imports DevExpress.Charts.Model
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
Partial Public Class MedicareClaimReport
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IMedicareClaimReport

    ''' <summary>
    ''' Base registry paths for the saved layout of each grid. Load appends "Temp" to each to get a
    ''' scratch key, e.g. "...\layouts\MedicareClaimReportTemp".
    ''' </summary>
    Dim regKeyMedicareClaimReport As String = "Software\symeLin\vellaLix\layouts\MedicareClaimReport"
    Dim regKeyMedicareClaimReport_Complete As String = "Software\symeLin\vellaLix\layouts\MedicareClaimReport_Complete"
    Dim regKeyMedicareClaimReport_Failed As String = "Software\symeLin\vellaLix\layouts\MedicareClaimReport_Failed"
    Dim regKeyMedicareClaimReport_Pending As String = "Software\symeLin\vellaLix\layouts\MedicareClaimReport_Pending"

    Public Sub New()
        InitializeComponent()

        ' Creates _fp here so it already exists whenever the presenter calls ShowFlyout.
        InitialiseFlyout()

        Me.Icon = My.Resources.bpa

        LoadPractitioners()
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(GetSelectedGridView(), "MedicareClaimReport", Nothing)
    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        GetSelectedGridView.GridControl.ShowPrintPreview()
    End Sub
    Private Sub MedicareClaimReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' set the default behaviour of the grid in this form. 
        MainForm.GridShowFindPanelAndDisableFilters(gView)


        ' Saves each grid's designer layout to its Temp key before restoring the user's saved
        ' layout, so the designer layout can be put back when UpdateRequired is true.
        Dim tempKey_All As String = String.Format("{0}Temp", regKeyMedicareClaimReport)
        gvAll.SaveLayoutToRegistry(tempKey_All)
        ' save layouts for tabpage specific grids 
        Dim tempKey_Complete As String = String.Format("{0}Temp", regKeyMedicareClaimReport_Complete)
        gvComplete.SaveLayoutToRegistry(tempKey_Complete)
        Dim tempKey_Failed As String = String.Format("{0}Temp", regKeyMedicareClaimReport_Failed)
        gvFailed.SaveLayoutToRegistry(tempKey_Failed)
        Dim tempKey_Pending As String = String.Format("{0}Temp", regKeyMedicareClaimReport_Pending)
        gvPending.SaveLayoutToRegistry(tempKey_Pending)

        ' apply the default layout for all grids to start. 
        gvAll.RestoreLayoutFromRegistry(regKeyMedicareClaimReport)
        ' apply the default layout on the tab page specific grids 
        gvComplete.RestoreLayoutFromRegistry(regKeyMedicareClaimReport_Complete)
        gvFailed.RestoreLayoutFromRegistry(regKeyMedicareClaimReport_Failed)
        gvPending.RestoreLayoutFromRegistry(regKeyMedicareClaimReport_Pending)

        ' When UpdateRequired is true, re-applies the Temp copies, which discards the stored user
        ' layouts for this session.
        If UpdateRequired Then
            gvAll.RestoreLayoutFromRegistry(tempKey_All)
            gvComplete.RestoreLayoutFromRegistry(tempKey_Complete)
            gvFailed.RestoreLayoutFromRegistry(tempKey_Failed)
            gvPending.RestoreLayoutFromRegistry(tempKey_Pending)

        End If


        ' Removes the scratch keys under CurrentUser. The False argument means a missing key does
        ' not throw.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKey_All, False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKey_Complete, False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKey_Failed, False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(tempKey_Pending, False)

        ' Editors open on the first mouse press, so a single click on an in-cell button such as
        ' the status check fires its ButtonClick.
        gvAll.OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown
        gvComplete.OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown
        gvFailed.OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown
        gvPending.OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown

        ' Runs after the layout restore, so a stored layout cannot show these columns again.
        ' Removing them from the customization form stops users from re-adding them.
        colDebugProcessClaim.Visible = False
        colDebugProcessPayment.Visible = False
        colDebugProcessClaim.OptionsColumn.ShowInCustomizationForm = False
        colDebugProcessPayment.OptionsColumn.ShowInCustomizationForm = False

        colProcessClaim_Complete.Visible = False
        colProcessPayment_Complete.Visible = False
        colProcessClaim_Complete.OptionsColumn.ShowInCustomizationForm = False
        colProcessPayment_Complete.OptionsColumn.ShowInCustomizationForm = False

        colProcessClaim_Failed.Visible = False
        colProcessPayment_Failed.Visible = False
        colProcessClaim_Failed.OptionsColumn.ShowInCustomizationForm = False
        colProcessPayment_Failed.OptionsColumn.ShowInCustomizationForm = False

        colProcessClaim_Pending.Visible = False
        colProcessPayment_Pending.Visible = False
        colProcessClaim_Pending.OptionsColumn.ShowInCustomizationForm = False
        colProcessPayment_Pending.OptionsColumn.ShowInCustomizationForm = False

    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub GetData()
        ' EditValue 102 is the custom-range option. DateEdit.DateTime returns Date.MinValue when
        ' no date is chosen, so this catches an empty From or To.
        If rgrpDate.EditValue.Equals(102) Then
            If dteFrom.DateTime.Equals(Date.MinValue) OrElse dteTo.DateTime.Equals(Date.MinValue) Then
                XtraMessageBox.Show("Please select both a 'From' and 'To' date.", "Date Selection Missing", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        Try
            ' The wait dialog is hidden in Finally, so it closes even when the presenter throws.
            MainForm.ShowNewWaitDialog("Generating report...")
            ' A new presenter is built on every load. It calls back into ReportData with the
            ' results.
            _presenter = New MPPresenter.MedicareClaimReportPresenter(Me)
            _presenter.GetReportData()
        Catch ex As Exception
            XtraMessageBox.Show($"Error retrieving Medicare Claim Report data.{vbNewLine}{ex.Message}", "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub
    Public WriteOnly Property ReportData As DevExpress.Xpo.XPView Implements IMedicareClaimReport.ReportData
        Set(value As DevExpress.Xpo.XPView)
            ' Clears DataMember so each grid binds to the XPView itself, not to a member of it.
            grdAll.DataMember = ""
            grdAll.DataSource = value

            grdComplete.DataMember = ""
            grdComplete.DataSource = value

            grdFailed.DataMember = ""
            grdFailed.DataSource = value

            grdPending.DataMember = ""
            grdPending.DataSource = value

            ' In this criteria syntax AND binds tighter than OR, so the ClaimType test only
            ' applies to the LOST/DELAYED group. A LOST claim of type 'Medicare' is excluded here
            ' and matches the Pending filter, while a LOST claim of any other type lands in
            ' Failed.
            gvFailed.ActiveFilterString = "([ClaimStatus] = 'FAILED' OR [ClaimStatus] = 'REJECTED' OR [ClaimStatus] = 'DUPLICATE' OR [ClaimStatus] = 'MANUALLY DECLINED' OR (([ClaimStatus] = 'LOST' OR [ClaimStatus] = 'DELAYED')) AND [ClaimType] <> 'Medicare')"
            gvComplete.ActiveFilterString = "([ClaimStatus] = 'COMPLETE' OR [ClaimStatus] = 'PROCESSED')"
            ' Mirrors the Failed rule: LOST or DELAYED rows count as pending only when ClaimType
            ' is 'Medicare', so each such row appears in exactly one of the two tabs.
            gvPending.ActiveFilterString = "([ClaimStatus] = 'NEW' OR [ClaimStatus] = 'WITH MEDICARE' OR [ClaimStatus] = 'OK' OR (([ClaimStatus] = 'LOST' OR [ClaimStatus] = 'DELAYED')) AND [ClaimType] = 'Medicare')"

            ShowInvalidChange()

            ' Refreshes each view so the new filters and data source take effect at once.
            gvFailed.RefreshData()
            gvPending.RefreshData()
            gvComplete.RefreshData()
            gvAll.RefreshData()
        End Set
    End Property

    Public ReadOnly Property FilterValue As Integer Implements IMedicareClaimReport.FilterValue
        Get
            ' Passed to the presenter as the date-range choice. CInt throws if EditValue is
            ' Nothing or not numeric.
            Return CInt(rgrpDate.EditValue)
        End Get
    End Property

    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        GetData()
    End Sub

    Public ReadOnly Property gView As DevExpress.XtraGrid.Views.Grid.GridView Implements MPPresenter.IMedicareClaimReport.gView
        Get
            ' Exposes the All grid as the main view. Load passes it to
            ' GridShowFindPanelAndDisableFilters.
            Return gvAll
        End Get
    End Property

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        'apply filter to the gridviews
        gvAll.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        ' Toggles the auto-filter row on all four views together, so every tab behaves the same.
        gvComplete.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        gvFailed.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        gvPending.OptionsView.ShowAutoFilterRow = chkFilter.Checked

        If chkFilter.Checked Then
            ' Filtering on: shows header filter buttons and the filter panel.
            gvAll.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvAll.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default
            gvComplete.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvComplete.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default
            gvFailed.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvFailed.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default
            gvPending.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            gvPending.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Default

        Else
            ' Filtering off: puts header buttons back to default and hides the filter panel
            ' entirely.
            gvAll.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvAll.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never
            gvComplete.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvComplete.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never
            gvFailed.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvFailed.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never
            gvPending.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            gvPending.OptionsView.ShowFilterPanelMode = Views.Base.ShowFilterPanelMode.Never

        End If
    End Sub

    Public ReadOnly Property UserID As Integer Implements MPPresenter.IMedicareClaimReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

    Public Sub ShowFlyout() Implements MPPresenter.IMedicareClaimReport.ShowFlyout
        ' Called by the presenter. The panel was created hidden in InitialiseFlyout.
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    Public Sub InitialiseFlyout()
        _fp = New ReportFlyoutWarning()
        ' Anchors the flyout to LayoutControl1 and hides it immediately, so it only appears when
        ' ShowFlyout is called.
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

    Private Sub rgrpDate_EditValueChanged(sender As Object, e As EventArgs) Handles rgrpDate.EditValueChanged
        ' The date pickers are editable only for option 102, the same value GetData checks before
        ' loading.
        dteFrom.Enabled = rgrpDate.EditValue.Equals(102)
        dteTo.Enabled = rgrpDate.EditValue.Equals(102)
    End Sub

    Public ReadOnly Property FromDate As Date Implements MPPresenter.IMedicareClaimReport.FromDate
        Get
            Return dteFrom.DateTime
        End Get
    End Property

    Public ReadOnly Property ToDate As Date Implements MPPresenter.IMedicareClaimReport.ToDate
        Get
            Return dteTo.DateTime
        End Get
    End Property

    Private Sub btnCheckStatus_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnCheckStatusx.ButtonClick
        ' The sender is the in-cell button editor. Its parent is the GridControl of whichever tab
        ' was clicked, so MainView gives that tab's view and focused row.
        Dim view As GridView = CType(CType(sender, Control).Parent, GridControl).MainView
        'Only if not Manually Declined
        Dim result As Object = view.GetFocusedRowCellValue("ClaimStatus")
        ' A Nothing status still proceeds. Only rows marked MANUALLY DECLINED skip the status
        ' check.
        If IsNothing(result) OrElse Not result.Equals("MANUALLY DECLINED") Then

            ' Sends the focused row's ClaimID, MedicareClaimHistoryGUID and AuthGroupID to the
            ' presenter created by the last GetData.
            Dim statusMsg As String = _presenter.CheckStatus(view.GetFocusedRowCellValue("ClaimID"), view.GetFocusedRowCellValue("MedicareClaimHistoryGUID"), view.GetFocusedRowCellValue("AuthGroupID"))

            ' Display End-User message if license Mismatch
            If statusMsg = "FORBIDDEN" Then
                ' Closes any open wait dialog before the message box, then swaps the bare
                ' "FORBIDDEN" reply for a readable license message.
                MainForm.HideNewWaitDialog()
                statusMsg = $"Status: FORBIDDEN {vbCrLf}License Mismatch. Please check that the installed license has the correct AuthGroupID and Minor ID."
            End If

            XtraMessageBox.Show(statusMsg, $"Claim Status for ClaimID {CStr(view.GetFocusedRowCellValue("ClaimID"))}", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The rewritten message still contains "FORBIDDEN", so a license mismatch skips the
            ' reload. Any other reply re-runs GetData, which builds a new presenter and rebinds
            ' all four grids.
            If Not statusMsg.Contains("FORBIDDEN") Then
                'Refresh
                GetData()
            End If


        End If
    End Sub
End Class
End Namespace
