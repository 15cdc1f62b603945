' Opens the main window's report screens and builds the status text for background syncing.
' GetReport maps a report identifier to one of the dedicated openers, and any identifier it does
' not recognise is treated as a saved custom report. For a custom report, the stored SQL has its
' placeholders filled from user prompts, a database option and a practitioner picker, then it is
' run and shown in a child window. Most openers check PermittedToRun first, show a wait cursor or
' wait dialog, and open the report as an MDI child of this form. GetSyncInfo combines four helpers
' that read the shared last and next sync times and the SyncInProgress flag.
Imports MPSync
Imports vellaLix.Data
Imports vellaLix.MPPresenter.General
Imports vellaLix.MPPresenter
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.FilterControl
Imports CalteBex.Config
Imports CalteBex.License

Imports DevExpress.XtraScheduler.Printing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports Nehta.VendorLibrary.HI
Imports Nehta.WebServices.HIService

Imports vellaLix.MPPresenter.Utils
Imports System.Text.RegularExpressions

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IMain, ISyncView, MPGCal.IGCal, TelriRa.ITyro

#Region " MDI reports "

    ''' <summary>
    ''' Builds and runs a custom report query, then shows the rows in a CustomReportBase child
    ''' window. Each early exit shows a message and opens no window: a missing query, a bad date, no
    ''' practitioners, a cancelled picker, a database error or an empty result.
    ''' </summary>
    Private Sub GetCustomReport(ReportName As String, ReportID As String, Optional ReportSQL As String = "")
        Dim rptSQL As String = ReportSQL
        ' A non-empty ReportID takes priority, so the stored query replaces any ReportSQL passed
        ' in. The ATAPS openers pass an empty ID, so their supplied SQL is used unchanged.
        If ReportID.Length > 0 Then
            ' Mid is one-based, so the first seven characters of the identifier are dropped and
            ' the remainder must parse as a Guid. New Guid throws if it does not, and nothing here
            ' catches that.
            Dim cleanReportID = Mid(ReportID, 8)
            rptSQL = GetCustomReportQueryString(New Guid(cleanReportID))
        End If

        ' Nothing here means the stored definition had no query string set.
        If rptSQL Is Nothing Then
            XtraMessageBox.Show("No valid Report Query String, Please enter it in Custom Reports Maintenance form.",
                                "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Placeholders are matched without regard to case, both in this check and in
        ' Regex.Replace, so {StartDate} works too. The user is only prompted when the placeholder
        ' actually appears, and every occurrence is replaced. Cancelling the InputBox returns an
        ' empty string, which aborts the report.
        If rptSQL.ToLower.Contains("{startdate}") Then
            Dim strStartDate As String = InputBox("Start date (dd-MM-yyyy)", ReportName)
            If strStartDate = String.Empty OrElse Not IsDate(strStartDate) Then
                XtraMessageBox.Show("No valid Start Date entered",
                                    "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' CDate parses the typed text with the current culture, and Format writes it back as
            ' four-digit year, month, day with dashes. The SQL therefore always receives the same
            ' date layout however the user typed it.
            rptSQL = Regex.Replace(rptSQL, "{startdate}", Format(CDate(strStartDate), "yyyy-MM-dd"), RegexOptions.IgnoreCase)
        End If

        If rptSQL.ToLower.Contains("{enddate}") Then
            Dim strEndDate As String = InputBox("End date (dd-MM-yyyy)", ReportName)
            If strEndDate = String.Empty OrElse Not IsDate(strEndDate) Then
                XtraMessageBox.Show("No valid End Date entered",
                                    "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            rptSQL = Regex.Replace(rptSQL, "{enddate}", Format(CDate(strEndDate), "yyyy-MM-dd"), RegexOptions.IgnoreCase)
        End If

        If rptSQL.ToLower.Contains("{divgp}") Then
            ' The division value comes from the database options and is substituted into the SQL
            ' as-is, with no prompt.
            Dim divgp As String = CalteBex.Config.getDBOptionValue("DivisionOfGeneralPractice", "")
            rptSQL = Regex.Replace(rptSQL, "{divgp}", divgp, RegexOptions.IgnoreCase)
        End If

        If rptSQL.ToLower.Contains("{userids}") Then
            ' The picker dialog decides whether to continue. On OK,
            ' PractitionersSelected.Practitioners is read after the dialog closes and pasted into
            ' every {userids} occurrence. An empty string counts as no selection.
            Using frmCustomRepPractList As New CustomReportPractitionerList
                If frmCustomRepPractList.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If PractitionersSelected.Practitioners.Length > 0 Then
                        rptSQL = Regex.Replace(rptSQL, "{userids}", PractitionersSelected.Practitioners, RegexOptions.IgnoreCase)
                    Else
                        XtraMessageBox.Show("No Practitioners Selected", "Report Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show("User Cancelled process", "Report Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End Using
        End If

        Dim rptdt As DataTable = Nothing
        Try
            Dim dbBuilder As New DataTableBuilder
            ' The fully substituted SQL goes straight to DataTableBuilder. Any exception shows its
            ' message and stack trace, and the method returns without opening a window.
            rptdt = dbBuilder.GetDataTableReport(rptSQL)
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error getting data - database returned the following information:{0}{1}{2}",
                                              ex.Message, Environment.NewLine, ex.StackTrace),
                                "Error retrieving data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try

        ' A Nothing result and a table with zero rows are both treated as no data.
        If IsNothing(rptdt) OrElse rptdt.Rows.Count = 0 Then
            XtraMessageBox.Show("No data returned for the selected Report",
                                "Custom Report - no data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The report window only receives the display name and the filled table; the SQL itself is
        ' not passed on.
        Dim rptForm As New CustomReportBase(ReportName, rptdt) With {.MdiParent = Me}
        rptForm.Show()

    End Sub
    ''' <summary>
    ''' Looks the definition up by key in a new unit of work, and both the unit of work and the
    ''' collection are disposed once the string is read.
    ''' </summary>
    Private Function GetCustomReportQueryString(ReportGUID As Guid) As String
        Using _UOW As New UnitOfWork(XpoDefault.DataLayer)
            Using customReports As New XPCollection(Of ReportDefinition)(_UOW)
                Return customReports.Lookup(ReportGUID).ReportQueryString
            End Using
        End Using
    End Function
    Private Sub GetDashboardViewer()
        Try
            Dim frmDashboardViewer As New DashboardViewer With {
                .MdiParent = Me,
                .Tag = "REPORT"
            }
            frmDashboardViewer.Show()
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error retrieving Dashboard Viewer.{0}{1}", vbNewLine, ex.Message),
                                 "Dashboard Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GetExpensesReport()
        ' The wait dialog is hidden in Finally, so it closes whether the form opens or throws.
        ' Errors are shown rather than rethrown.
        If PermittedToRun(AccessLogs.UserAction.ExpensesReport) Then
            Try
                ShowNewWaitDialog("Generating report...")
                Dim frmExpenses As New ExpensesMasterReport With {.MdiParent = Me, .Tag = "REPORT"}
                frmExpenses.Show()
            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving Expenses data.{0}{1}", vbNewLine, ex.Message),
                                      "Expenses Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                HideNewWaitDialog()
            End Try
        End If
    End Sub
    Private Function GetLastApptCheck() As String
        ' Date.MinValue marks a check that has not run yet, so the status shows N/A instead of a
        ' meaningless date.
        If Date.MinValue.Equals(lastApptCheckStartTime) Then
            Return "N/A"
        Else
            Return lastApptCheckStartTime.ToString
        End If
    End Function
    Private Function GetLastFullSync() As String
        If Date.MinValue.Equals(lastFullSyncStartTime) Then
            Return "N/A"
        Else
            Return lastFullSyncStartTime.ToString
        End If
    End Function
    Private Sub GetMedicareClaimReport()
        If PermittedToRun(AccessLogs.UserAction.MedicareClaimLogReport) Then
            ' The current cursor is saved and restored in Finally, so the wait cursor is cleared
            ' even if creating or showing the form throws. The same pattern is used by the openers
            ' below.
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                Dim frmMedicareClaimReport As New MedicareClaimReport With {.MdiParent = Me, .Tag = "REPORT"}
                frmMedicareClaimReport.Show()
                frmMedicareClaimReport.BringToFront()
            Finally
                Cursor.Current = hourglass
            End Try
        End If
    End Sub

    Private Sub GetMedicareAuthGroups()
        Dim hourglass = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim frmMedicareClaimReport As New MedicareAuthGroups With {.MdiParent = Me, .Tag = "REPORT"}
            frmMedicareClaimReport.Show()
            frmMedicareClaimReport.BringToFront()
        Finally
            Cursor.Current = hourglass
        End Try
    End Sub
    Private Sub GetVelviTiaDeliveryReport()
        Dim hourglass = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The browser window is an MDI child that is pointed at a web address rather than a
            ' local report, with navigation left enabled.
            Dim MPWindow As New MPGCal.MPBrowser With {.MdiParent = Me, .Tag = "REPORT"}
            ' The address embeds the VelviTiaUniversalID setting.
            Dim MOReportAddress As String = String.Format("https://hd-{0}-guid.moc.test.velvitia.com.au/", My.MyApplication.MPS.VelviTiaUniversalID)
            MPWindow.WebBrowser1.Url = New Uri(MOReportAddress)
            MPWindow.Text = "VelviTia Delivery Report"
            MPWindow.WebBrowser1.AllowNavigation = True
            MPWindow.Show()
        Finally
            Cursor.Current = hourglass
        End Try
    End Sub

    Private Sub GetClientManagementReport()
        Dim hourglass = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim frmClientManagementReport As New ClientManagementReport With {.Tag = "REPORT"}
            ' This report is shown as a preview dialog and is given no MdiParent, unlike the other
            ' report windows.
            frmClientManagementReport.ShowPreviewDialog()
            frmClientManagementReport.BringToFront()
        Finally
            Cursor.Current = hourglass
        End Try
    End Sub

    Private Sub GetMYOBExports()
        If PermittedToRun(AccessLogs.UserAction.MYOBExportData) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                Dim frmMYOBExports As New MYOBExports With {.MdiParent = Me, .Tag = "REPORT"}
                frmMYOBExports.Show()
                frmMYOBExports.BringToFront()
                ' Showing the new child makes it the selected tabbed page, so setting the image
                ' here changes the icon on that report's own tab.
                XtraTabbedMdiManager1.SelectedPage.Image = My.Resources.MYOB16A
            Finally
                Cursor.Current = hourglass
            End Try
        End If
    End Sub

    Private Sub GetXeroExports()
        If PermittedToRun(AccessLogs.UserAction.MYOBExportData) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                Dim frmXeroExports As New XeroExports With {.MdiParent = Me, .Tag = "REPORT"}
                frmXeroExports.Show()
                frmXeroExports.BringToFront()
                XtraTabbedMdiManager1.SelectedPage.Image = My.Resources.xero_16
            Finally
                Cursor.Current = hourglass
            End Try
        End If
    End Sub

    Private Sub GetNDISReport()
        If PermittedToRun(AccessLogs.UserAction.NDISCSVReport) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                ' NDISReport is referenced by its type name rather than created with New, unlike
                ' most report forms here. ReferralValueReport below is handled the same way.
                With NDISReport
                    .Tag = "REPORT"
                    .MdiParent = Me
                    .Show()
                    .BringToFront()
                End With
            Finally
                Cursor.Current = hourglass
            End Try
        End If
    End Sub

    Private Function GetNextApptBookCheck() As String
        ' During a sync this returns an empty string, so GetSyncInfo's fourth line is blank while
        ' GetNextFullSync reports the sync.
        If SyncInProgress Then
            Return ""
        Else
            If Date.MinValue.Equals(NextApptCheckStartTime) Then
                Return String.Format("Appt Book Check: Starting up")
            Else
                ' DateDiff(start, Now) is negative while the check is still ahead. For example, 40
                ' seconds ahead gives -40, which is negated to "Next Appt Book check in 40 sec.".
                ' A time already passed gives a positive value, which is clamped to 0 so the
                ' countdown never goes negative.
                Dim nextApptSecondsInt As Int64 = DateDiff(DateInterval.Second, NextApptCheckStartTime, Now)
                If nextApptSecondsInt > 0 Then nextApptSecondsInt = 0
                Return String.Format("Next Appt Book check in {0} sec.", -nextApptSecondsInt)
            End If
        End If
    End Function
    Private Function GetNextFullSync() As String
        If SyncInProgress Then
            ' Besides building text, this enables or disables the Sync Now button, so every call
            ' to GetSyncInfo also refreshes that button's state.
            Me.barbtnitmSyncDBNow.Enabled = False
            Return "Sync In Progress"
        Else
            Me.barbtnitmSyncDBNow.Enabled = True
            If Date.MinValue.Equals(NextFullSyncStartTime) Then
                Return String.Format("Full Sync: Starting up")
            Else
                ' For example, with the next sync 125 seconds away the difference is -125. Integer
                ' division gives 2 minutes, and 125 Mod 60 gives 5, padded to "05", so the text
                ' reads "Next Full Sync in 2m 05s". A start time already passed is clamped to 0
                ' and reads "0m 00s".
                Dim nextSyncSecondsInt As Int64 = DateDiff(DateInterval.Second, NextFullSyncStartTime, Now)
                If nextSyncSecondsInt > 0 Then nextSyncSecondsInt = 0
                Dim nextSyncMinutesInt As String = CInt(-nextSyncSecondsInt \ 60)
                Dim nextSyncSeconds As String = Format(-nextSyncSecondsInt Mod 60, "00")
                Return String.Format("Next Full Sync in {0}m {1}s", nextSyncMinutesInt, nextSyncSeconds)
            End If
        End If

    End Function
    Private Sub GetReferralValueReport()
        If PermittedToRun(AccessLogs.UserAction.ReferralAnalysisReport) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                With ReferralValueReport
                    .MdiParent = Me
                    .Tag = "REPORT"
                    .Show()
                    .BringToFront()
                End With
            Finally
                Cursor.Current = hourglass
            End Try
        End If
    End Sub

    Private Sub GetReport(reportName As String, reportId As String)
        ' Matching is exact and case-sensitive on reportId; reportName is only used by the
        ' custom-report fallback.
        Select Case reportId
            Case "ClientManagementReport"
                GetClientManagementReport()
            Case "MODeliveryReport"
                GetVelviTiaDeliveryReport()
            Case "MedicareAuthGroups"
                GetMedicareAuthGroups()
            Case "MedicareClaimReport"
                GetMedicareClaimReport()
            Case "HIServiceAuditLogReport"
                GetHIServiceAuditLog()
            Case "HIServiceErrorLogReport"
                GetHIServiceErrorLog()

            Case "ClientBirthdays"
                GetClientBirthdayList()
            Case "ClientAnalysis"
                GetClientAnalysis()
            Case "AppointmentsNotInvoiced"
                GetAppointmentsNotInvoiced()
            Case "AppointmentSummary"
                GetAppointmentSummaryReport()
            Case "NoFutureBookingsSummary"
                GetNoFutureBookingsSummaryReport()
            Case "BankingReport"
                GetBankingReport()
            Case "ContactDetailsExport"
                GetContactDetailsExport()
            Case "Dashboard"
                GetDashboardViewer()
            Case "Expenses"
                GetExpensesReport()
            Case "FullClientList"
                GetFullClientList()
            Case "ItemSales"
                GetItemSalesReport()
            Case "DraftInvoices"
                GetDraftInvoices()
            Case "OutstandingBalance"
                GetOutstandingBalanceReport()
            Case "OutstandingBalanceSummary"
                GetOutstandingBalanceSummaryReport()
            Case "OutstandingInvoices"
                GetOutstandingInvoices()
            Case "ReferralReport"
                GetReferralReport()
            Case "ReferrerRevenue"
                GetReferralValueReport()
            Case "TasksMasterReport"
                GetTaskMasterReport()
            Case "TransactionSummary"
                GetTransactionSummary()
            Case "QuoteSummary"
                GetQuoteSummary()
            Case "ClientStats"
                GetClientStats()
            Case "MYOB"
                GetMYOBExports()
            Case "Xero"
                GetXeroExports()
            Case "NDIS"
                GetNDISReport()
            Case "TyroReconcilliationSummary"
                GetTyroReconcilliationSummary()
            Case "TyroReconcilliationDetail"
                GetTyroReconcilliationDetailReport()
            Case "HealthPointClaims"
                GetHealthPointClaimsReconcilliationReport()
            Case "HealthPointPaymentsReconcilliation"
                GetHealthPointPaymentsReconcilliationReport()
            Case "ATAPSPatients"
                GetATAPSPatientsReport()
            Case "ATAPSReferrals"
                GetATAPSReferralsReport()
            Case "ATAPSSessions"
                GetATAPSSessionsReport()
            Case "ClientAccessPermissions"
                GetClientAccessReport()
            Case "ClientAccessManualUpdatePermissions"
                GetClientAccessManualUpdateReport()
            Case Else
                ' Any unmatched identifier is assumed to be a custom report ID that
                ' GetCustomReport can trim and parse as a Guid.
                GetCustomReport(reportName, reportId)
        End Select
    End Sub

    Private Sub GetClientAccessReport()
        ' Both the view and set client access permissions are required, checked in that order, and
        ' AndAlso skips the second check if the first fails. GetClientAccessManualUpdateReport
        ' requires the same pair.
        If PermittedToRun(AccessLogs.UserAction.ViewClientAccessState) AndAlso PermittedToRun(AccessLogs.UserAction.SetClientAccessPermission) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                Dim frmClientAccess As New ClientAccessReport With {.Tag = "REPORT", .MdiParent = Me}
                frmClientAccess.Show()
                frmClientAccess.BringToFront()
            Finally
                Cursor.Current = hourglass
            End Try
        End If

    End Sub
    Private Sub GetClientAccessManualUpdateReport()
        If PermittedToRun(AccessLogs.UserAction.ViewClientAccessState) AndAlso PermittedToRun(AccessLogs.UserAction.SetClientAccessPermission) Then
            Dim hourglass = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                Dim frmClientAccessUpdate As New ClientAccessManualUpdateReport With {.Tag = "REPORT", .MdiParent = Me}
                frmClientAccessUpdate.Show()
                frmClientAccessUpdate.BringToFront()
            Finally
                Cursor.Current = hourglass
            End Try
        End If

    End Sub
    Private Sub GetATAPSPatientsReport()
        If PermittedToRun(AccessLogs.UserAction.ATAPSReports) Then

            ' The ATAPS reports reuse the custom-report pipeline with an empty ID, so the
            ' presenter's SQL is still checked for placeholders and the same no-data and error
            ' handling applies.
            GetCustomReport("ATAPSPatients", "", presenter.GetATAPSReport("Patients"))

        End If
    End Sub
    Private Sub GetATAPSReferralsReport()
        If PermittedToRun(AccessLogs.UserAction.ATAPSReports) Then

            GetCustomReport("ATAPSReferrals", "", presenter.GetATAPSReport("Referrals"))

        End If
    End Sub
    Private Sub GetATAPSSessionsReport()
        If PermittedToRun(AccessLogs.UserAction.ATAPSReports) Then

            GetCustomReport("ATAPSSessions", "", presenter.GetATAPSReport("Sessions"))

        End If
    End Sub
#End Region

#Region " Syncing"

    ''' <summary>
    ''' Produces four lines: last appointment check, last full sync, next appointment check, next
    ''' full sync. The fourth placeholder sits on the same line as the third when the appointment
    ''' text is blank during a sync.
    ''' </summary>
    Private Function GetSyncInfo() As String
        Return String.Format("Appt last checked: {0}{1}Last Full Sync: {2}{1}{3}{1}{4}",
                                                                GetLastApptCheck(),
                                                                vbNewLine, GetLastFullSync(),
                                                                GetNextApptBookCheck(),
                                                                GetNextFullSync())
    End Function

#End Region

#Region " Getting Started"

    Private Sub GettingStartedHyperLinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles GettingStartedHyperLinkEdit.OpenLink
        ShowGettingStarted()
    End Sub

    Private Sub gvClientAppts_DoubleClick(sender As Object, e As EventArgs) Handles gvClientAppts.DoubleClick
        If IsNothing(gvClientAppts.FocusedRowHandle) Then Exit Sub
        ' Only non-negative row handles are data rows in the DevExpress grid; negative handles,
        ' such as group rows, are ignored.
        If gvClientAppts.FocusedRowHandle >= 0 Then
            Dim apptGUID As Guid = gvClientAppts.GetFocusedRowCellValue(colAppointmentGUID)
            Dim clientGUID As Guid = gvClientAppts.GetFocusedRowCellValue(colClientGUID)
            ' Both Guids come from hidden columns of the focused row, and the appointment is
            ' loaded into whichever client form GetNextClientForm returns for that client.
            GetNextClientForm(clientGUID).LoadAppointment(apptGUID)
        End If

    End Sub

#End Region

End Class
End Namespace
