' Part of the main ribbon MDI form that handles EFTPOS terminal callbacks and reconciliation
' reports, a background update check, and several ribbon and date-navigator events. The terminal
' adapter is created lazily by the TAdapter property and discarded when a transaction completes,
' so the next access builds a fresh one. Each reconciliation method first checks a permission,
' then requests data for a merchant ID, the configured terminal ID and a yyyyMMdd date, and either
' returns typed objects or opens an MDI report window. The update check runs an external updater
' on a BackgroundWorker and passes its exit code through UpdateCheckResult to the completion
' handler.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports System.Drawing
Imports DevExpress.XtraReports.UI
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList.Nodes
Imports System.Net.Mail
Imports System.IO
Imports BelteZa.UserControls
Imports System.ComponentModel
Imports Microsoft.Win32
Imports vellaLix.ControlPanel
Imports DevExpress.XtraTreeList
Imports TelriRa
Imports MPSync
Imports MPGCal
Imports vellaLix.AppointmentBook

Namespace vellaLix.UI

    Partial Public Class MainForm
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements IMain, ISyncView, IGCal, ITyro


#Region "Class Variables"

        Private WithEvents navbaritmNDISExport As NavBarItem

        ''' <summary>
        ''' Created only when the background check reports an update, and shown as a tray balloon.
        ''' </summary>
        Private WithEvents notifyiconUpdate As NotifyIcon
        Private WithEvents notifyiconMBS As NotifyIcon
        Private WithEvents UpdateCheckTimer As System.Windows.Forms.Timer
        Public WithEvents NotificationTimer As System.Windows.Forms.Timer
        ''' <summary>
        ''' Set to Nothing in its completion handler, which also detaches its WithEvents handlers,
        ''' so each worker instance finishes once.
        ''' </summary>
        Private WithEvents _bgwUpdateCheck As BackgroundWorker

        ''' <summary>
        ''' Runs once per type before any instance is used, so closing is allowed by default until
        ''' other code clears OKToClose.
        ''' </summary>
        Shared Sub New()
            OKToClose = True
        End Sub

#End Region

#Region "TYRO"

        ''' <summary>
        ''' The getter builds an adapter on first use and again after TyroTransactionCompleted has
        ''' cleared it, so callers never see Nothing unless the constructor fails.
        ''' </summary>
        Public Property TAdapter() As EFTPOS Implements ITyro.TAdapter

            Get
                If IsNothing(_tAdapter) Then TyroAdapterCreate()
                Return _tAdapter
            End Get

            Set(value As EFTPOS)
                _tAdapter = value
            End Set

        End Property

        ''' <summary>
        ''' Create (or recreate) a TyroAdapter instance
        ''' </summary>
        ''' <remarks></remarks>
        Friend Sub TyroAdapterCreate()
            ' Hands the form itself, which implements ITyro, to the adapter's constructor, and
            ' replaces any adapter already held.
            _tAdapter = New EFTPOS(Me)
        End Sub

        ''' <summary>
        ''' Error message from Tyro Adapter
        ''' </summary>
        ''' <param name="Message">Error message</param>
        ''' <remarks></remarks>
        Public Sub TyroError(ByVal Message As String) Implements ITyro.TyroError
            XtraMessageBox.Show(Message, "Tyro EFT Error Details", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' EFT Journal Receipt from Tyro Adapter
        ''' </summary>
        ''' <param name="Message">Formatted text for display</param>
        ''' <remarks></remarks>
        Public Sub TyroReceipt(ByVal Message As String) Implements ITyro.TyroReceipt
            XtraMessageBox.Show(Message, "Tyro EFT Transaction Details", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' EFT Transaction Finished - so invoke the Payment form to display status
        ''' </summary>
        ''' <param name="Status">Transaction Approved.. or Declined</param>
        ''' <param name="Message">Formatted text for display</param>
        ''' <remarks></remarks>
        Public Sub TyroTransactionCompleted(ByVal Status As String, ByVal Message As String) Implements ITyro.TyroTransactionCompleted
            Dim PaymentOpen As PaymentProcessing
            Dim RefundOpen As RefundProcessing

            ' Display transaction status (etc.) to the user
            XtraMessageBox.Show(Message, "Tyro EFT Transaction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' TType picks which open processing form is told the outcome: "p" for payments, "r"
            ' for refunds; any other value notifies no form, but the adapter is still cleared
            ' below.
            Select Case TAdapter.TType
                Case "p"
                    PaymentOpen = CType(My.Application.OpenForms("PaymentProcessing"), PaymentProcessing)
                    Dim d As New EFTComplete(AddressOf PaymentOpen.PaymentComplete)
                    ' Invoke runs the completion delegate on this form's UI thread and waits for
                    ' it, since the adapter may report completion from another thread.
                    Me.Invoke(d, New Object() {Status})
                    Exit Select
                Case "r"
                    RefundOpen = CType(My.Application.OpenForms("RefundProcessing"), RefundProcessing)
                    Dim d As New EFTComplete(AddressOf RefundOpen.RefundComplete)
                    Me.Invoke(d, New Object() {Status})
                    Exit Select
            End Select
            ' Clear Class variable
            _tAdapter = Nothing
        End Sub

        ''' <summary>
        ''' Details of the software on the Tyro Termainl
        ''' </summary>
        ''' <param name="Message">Vwrsion details</param>
        ''' <remarks></remarks>
        Sub VersionNumber(ByVal Message As String) Implements ITyro.Version
            XtraMessageBox.Show(Message, "Tyro EFT Version Details", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Function GetTyroReconcilliationDetail(ByVal RecoDate As Date, ByVal MID As String) As reconciliationdetail Implements ITyro.GetTyroReconcilliationDetail

            If Not PermittedToRun(1015, False) Then Return Nothing

            Dim currentCursor As Cursor = Cursor.Current

            Try
                Cursor.Current = Cursors.WaitCursor
                Dim FormMerchantID As String = MID
                Dim FormDate As Date = RecoDate

                ' A Date parameter cannot be Nothing, so in practice the prompt appears only when
                ' the caller passes Date.MinValue, the default for an unset date.
                If IsNothing(FormDate) OrElse FormDate.Equals(Date.MinValue) Then

                    ' The selector offers today and the seven days before it; on OK its merchant
                    ' ID replaces the MID argument as well as the date.
                    Dim SelectDate As New DateSelector("Please select a date within the last 7 days", DateAdd(DateInterval.Day, -7, Today), Today)
                    SelectDate.StartPosition = FormStartPosition.CenterParent

                    SelectDate.ShowDialog()

                    If SelectDate.DialogResult = DialogResult.OK Then
                        FormMerchantID = SelectDate.MerchantID
                        FormDate = SelectDate.SelectedDate
                    Else
                        Return Nothing
                    End If

                End If

                ' Format the returned XML into a serializable object
                Dim EFTData As String
                Dim TyroSummary As reconciliationdetail

                ' The date is sent as yyyyMMdd text, so 5 March 2024 becomes "20240305".
                EFTData = New EFTPOSReports().ReconcilliationDetailReport(FormMerchantID, My.MyApplication.MPS.TyroTerminalID, Format(FormDate, "yyyyMMdd"))

                Dim TySerializer As New XmlSerializer(GetType(reconciliationdetail))
                Dim treader As New StringReader(EFTData)

                TyroSummary = Nothing

                ' A bad XML reply is reported here and the method then returns Nothing, because
                ' TyroSummary was reset before the attempt.
                Try
                    TyroSummary = TySerializer.Deserialize(treader)

                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting Summary Report", MessageBoxButtons.OK)

                Finally
                    ' Closing in Finally releases the reader whether or not deserialization
                    ' succeeded.
                    treader.Close()

                End Try

                Return TyroSummary

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting Detail Report", MessageBoxButtons.OK)
                Return Nothing

            Finally
                ' The cursor saved on entry is restored on every path, including the early return
                ' when the dialog is cancelled.
                Cursor.Current = currentCursor
            End Try

        End Function

        Function GetTyroReconcilliationSummary(ByVal RecoDate As Date, ByVal MID As String) As reconciliationsummary Implements ITyro.GetTyroReconcilliationSummary

            If Not PermittedToRun(1015, False) Then Return Nothing

            Dim currentCursor As Cursor = Cursor.Current

            Try
                Cursor.Current = Cursors.WaitCursor
                Dim FormMerchantID As String = MID
                Dim FormDate As Date = RecoDate

                ' Same prompting rule as the detail method: Date.MinValue triggers the selector,
                ' and Cancel returns Nothing.
                If IsNothing(FormDate) OrElse FormDate.Equals(Date.MinValue) Then

                    Dim SelectDate As New DateSelector("Please select a date within the last 7 days", DateAdd(DateInterval.Day, -7, Today), Today)
                    SelectDate.StartPosition = FormStartPosition.CenterParent

                    SelectDate.ShowDialog()

                    If SelectDate.DialogResult = DialogResult.OK Then
                        FormMerchantID = SelectDate.MerchantID
                        FormDate = SelectDate.SelectedDate
                    Else
                        Return Nothing
                    End If

                End If

                ' Format the returned XML into a serializable object
                Dim EFTData As String

                EFTData = New EFTPOSReports().ReconcilliationSummaryReport(FormMerchantID, My.MyApplication.MPS.TyroTerminalID, Format(FormDate, "yyyyMMdd"))

                Dim TySerializer As New XmlSerializer(GetType(reconciliationsummary))
                Dim treader As New StringReader(EFTData)

                ' With no inner handler here, a deserialization failure goes to the outer Catch,
                ' which shows the error and returns Nothing.
                Dim TyroSummary As reconciliationsummary = CType(TySerializer.Deserialize(treader), reconciliationsummary)
                treader.Close()

                Return TyroSummary

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting Detail Report", MessageBoxButtons.OK)
                Return Nothing

            Finally
                Cursor.Current = currentCursor
            End Try

        End Function

        ''' <summary>
        ''' Menu entry point, not part of ITyro: it always prompts for a date, then shows the
        ''' summary in a report preview instead of returning it; it checks permission 1014 rather
        ''' than 1015.
        ''' </summary>
        Private Sub GetTyroReconcilliationSummary()

            If Not PermittedToRun(1014, False) Then Return

            Dim currentCursor As Cursor = Cursor.Current

            Try
                Cursor.Current = Cursors.WaitCursor
                Dim SelectDate As New DateSelector("Please select a date within the last 7 days", DateAdd(DateInterval.Day, -7, Today), Today)
                SelectDate.StartPosition = FormStartPosition.CenterParent

                SelectDate.ShowDialog()

                ' Cancelling the selector leaves without a request; Finally still restores the
                ' cursor.
                If SelectDate.DialogResult <> DialogResult.OK Then Exit Sub

                ' Format the returned XML into a serializable object
                Dim EFTData As String

                EFTData = New EFTPOSReports().ReconcilliationSummaryReport(SelectDate.MerchantID,
                                                         My.MyApplication.MPS.TyroTerminalID, Format(SelectDate.SelectedDate, "yyyyMMdd"))

                Dim TySerializer As New XmlSerializer(GetType(reconciliationsummary))
                Dim treader As New StringReader(EFTData)

                Dim TyroSummary As reconciliationsummary = CType(TySerializer.Deserialize(treader), reconciliationsummary)
                treader.Close()

                Dim TyroReport As New ReconcilliationSummaryReport()
                ' The deserialized summary is the report's only data source, so a reply with no
                ' rows gives an empty report.
                TyroReport.SetReportDataSource(TyroSummary)

                TyroReport.ShowRibbonPreview()

            Catch ex As Exception

                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting summary Report", MessageBoxButtons.OK)

            Finally
                Cursor.Current = currentCursor
            End Try

        End Sub


        Private Sub GetTyroReconcilliationDetailReport()
            If Not PermittedToRun(1015, False) Then Exit Sub

            Dim currentCursor As Cursor = Cursor.Current

            Try
                Cursor.Current = Cursors.WaitCursor

                ' Opened as an MDI child tagged "REPORT"; the report window loads its own data
                ' through the ITyro methods of this form.
                Dim Reconcil As New EFTDailyReconciliation
                With Reconcil
                    .MdiParent = Me
                    .Tag = "REPORT"

                    .Show()
                    .BringToFront()
                    ' Set after Show and BringToFront so that the selected tab page is the one for
                    ' the new child window.
                    XtraTabbedMdiManager1.SelectedPage.Image = My.Resources.Tyro_logo_orange_16x16
                End With

            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving Tyro Detail Report.{0}{1}", vbCrLf, ex.Message), "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                Cursor.Current = currentCursor
            End Try

        End Sub

        Private Sub GetHealthPointClaimsReconcilliationReport()
            If Not PermittedToRun(1015, False) Then Exit Sub

            Dim currentCursor As Cursor = Cursor.Current

            Try
                Cursor.Current = Cursors.WaitCursor

                ' Same pattern as the detail report: permission check, MDI child tagged "REPORT",
                ' icon on its newly selected tab.
                Dim Reconcil As New HealthPointClaimsReconciliation
                With Reconcil
                    .MdiParent = Me
                    .Tag = "REPORT"

                    .Show()
                    .BringToFront()
                    XtraTabbedMdiManager1.SelectedPage.Image = My.Resources.Tyro_logo_orange_16x16
                End With

            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving HealthPoint Claims Reconciliation Report.{0}{1}", vbCrLf, ex.Message), "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                Cursor.Current = currentCursor
            End Try

        End Sub

        Private Sub GetHealthPointPaymentsReconcilliationReport()
            If Not PermittedToRun(1015, False) Then Exit Sub

            Dim currentCursor As Cursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor

                ' Same pattern again, for the payments reconciliation window.
                Dim Reconcil As New HealthPointPaymentsReconciliation
                With Reconcil
                    .MdiParent = Me
                    .Tag = "REPORT"

                    .Show()
                    .BringToFront()
                    XtraTabbedMdiManager1.SelectedPage.Image = My.Resources.Tyro_logo_orange_16x16
                End With

            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving Tyro HealthPoint Payments Reconciliation Report.{0}{1}", vbCrLf, ex.Message), "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                Cursor.Current = currentCursor
            End Try

        End Sub

        ''' <summary>
        ''' Collects claims for every day from FromDate to ToDate inclusive, one request per day,
        ''' into a single list.
        ''' </summary>
        Function GetTyroHealthPointReconcilliationDetail(ByVal FromDate As Date, ByVal ToDate As Date, ByVal MID As String) As List(Of TelriRa.claimsreconciliationresponseClaim) Implements ITyro.GetTyroHealthPointReconcilliationDetail

            If Not PermittedToRun(1015, False) Then Return Nothing

            Dim currentCursor As Cursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor

                Dim ReportDateProcessing As Date
                Dim FormMerchantID As String = MID
                Dim _tyroHP As New TelriRa.TyroHealthPoint()
                Dim _reptClaims As New List(Of TelriRa.claimsreconciliationresponseClaim)
                Dim ReconcilResponse As TelriRa.claimsreconciliationresponse = Nothing

                ReportDateProcessing = FromDate
                ' Days counts whole days, so 1 to 3 March gives 2 and three requests (i = 0, 1,
                ' 2); if ToDate is before FromDate the loop does not run and an empty list is
                ' returned.
                For i As Integer = 0 To (ToDate.Subtract(FromDate)).Days
                    ReportDateProcessing = FromDate.AddDays(i)
                    Try
                        ReconcilResponse = _tyroHP.GetClaimsReconciliationReport(FormMerchantID, My.MyApplication.MPS.TyroTerminalID, Format(ReportDateProcessing, "yyyyMMdd"))
                        ' A day with no response or no claim array adds nothing and the loop moves
                        ' on to the next day.
                        If Not ReconcilResponse Is Nothing AndAlso Not ReconcilResponse.claim Is Nothing Then
                            For Each claim As claimsreconciliationresponseClaim In ReconcilResponse.claim
                                _reptClaims.Add(claim)
                            Next
                        End If
                    Catch iex As Exception
                        ' A failed day closes the main form's wait dialog, reports the error and
                        ' stops the loop, but the claims already gathered are still returned
                        ' rather than Nothing.
                        My.Forms.MainForm.HideNewWaitDialog()
                        XtraMessageBox.Show(iex.Message, "Error getting Claims Reconciliation Report", MessageBoxButtons.OK)
                        Exit For
                    End Try
                Next
                Return _reptClaims
            Catch ex As Exception
                ' Only failures outside the per-day requests, such as creating the client, reach
                ' here and give Nothing.
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting Claims Reconciliation Report", MessageBoxButtons.OK)
                Return Nothing
            Finally
                Cursor.Current = currentCursor
            End Try

        End Function

        ''' <summary>
        ''' Mirrors the claims method for payment records: inclusive day range, one request per day,
        ''' results appended in date order.
        ''' </summary>
        Function GetHealthPointPaymentsReconcilliationDetail(ByVal FromDate As Date, ByVal ToDate As Date, ByVal MID As String) As List(Of TelriRa.paymentsreconciliationresponsePayment) Implements ITyro.GetHealthPointPaymentsReconcilliationDetail

            If Not PermittedToRun(1015, False) Then Return Nothing

            Dim currentCursor As Cursor = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor

                Dim ReportDateProcessing As Date
                Dim FormMerchantID As String = MID
                Dim _tyroHP As New TelriRa.TyroHealthPoint()
                Dim _reptPayments As New List(Of TelriRa.paymentsreconciliationresponsePayment)
                Dim ReconcilResponse As TelriRa.paymentsreconciliationresponse = Nothing

                ReportDateProcessing = FromDate
                For i As Integer = 0 To (ToDate.Subtract(FromDate)).Days
                    ReportDateProcessing = FromDate.AddDays(i)
                    Try
                        ReconcilResponse = _tyroHP.GetPaymentsReconciliationReport(FormMerchantID, My.MyApplication.MPS.TyroTerminalID, Format(ReportDateProcessing, "yyyyMMdd"))
                        If Not ReconcilResponse Is Nothing AndAlso Not ReconcilResponse.payment Is Nothing Then
                            For Each payment As paymentsreconciliationresponsePayment In ReconcilResponse.payment
                                _reptPayments.Add(payment)
                            Next
                        End If
                    Catch iex As Exception
                        ' As with claims, an error ends the loop early and returns the partial
                        ' list collected up to that day.
                        My.Forms.MainForm.HideNewWaitDialog()
                        XtraMessageBox.Show(iex.Message, "Error getting Claims Reconciliation Report", MessageBoxButtons.OK)
                        Exit For
                    End Try
                Next
                Return _reptPayments
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace, "Error getting Claims Reconciliation Report", MessageBoxButtons.OK)
                Return Nothing
            Finally
                Cursor.Current = currentCursor
            End Try

        End Function

#End Region

#Region "ISyncView"
        ''' <summary>
        ''' Only a False argument changes anything: it removes the "Secure Messaging" row from the
        ''' reports tree, and True does not add it back.
        ''' </summary>
        Friend Sub EnableVelviTia(ByVal enabled As Boolean)
            If Not enabled Then
                treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "Secure Messaging"))
            End If

        End Sub

#End Region

        Friend Sub ReloadLookups()
            presenter.LoadLookups()
        End Sub

        ''' <summary>
        ''' Sets the shared OKToClose flag and detaches both close handlers, so a later close of
        ''' this form skips their processing.
        ''' </summary>
        Public Sub RemoveCloseDownHandlers()
            OKToClose = True
            RemoveHandler Me.FormClosed, AddressOf MainForm_FormClosed
            RemoveHandler Me.FormClosing, AddressOf MainForm_FormClosing
        End Sub

        Public ReadOnly Property ProductReleaseVersion() As String
            Get
                Return My.Application.Info.Version.ToString()
            End Get
        End Property

#Region "Notifications"

        ''' <summary>
        ''' Runs on the worker thread, so it only records a result and touches no controls.
        ''' </summary>
        Private Sub _bgwUpdateCheck_DoWork(sender As Object, e As DoWorkEventArgs) Handles _bgwUpdateCheck.DoWork
            Dim Notifier As Process
            ' -1 stays in place when the updater cannot start or has to be killed, and the
            ' completion handler treats any value other than 2 as nothing to report.
            UpdateCheckResult = -1

            'Run updater to check for updates, quickly and with no UI
            Try
                ' The arguments ask the updater for a quick check only, with no error display.
                Notifier = Process.Start(Path.Combine(Application.StartupPath, "vellaLixUpdater.exe"), " -upGradeCheckOK -quickcheck -justcheck -noerr")
                '(App: updater, Options: Check Immediately, no UI, justcheck)
                Notifier.WaitForExit(1000 * 60)


                ' Waits at most 60 seconds (1000 * 60 ms); a hung updater is killed, and its exit
                ' code is read only after a normal exit.
                If Not Notifier.HasExited Then
                    Notifier.Kill()
                Else
                    UpdateCheckResult = Notifier.ExitCode
                End If

            Catch ex As ComponentModel.Win32Exception
            End Try


        End Sub

        ''' <summary>
        ''' Raised back on the UI thread once DoWork returns, so controls and the tray icon can be
        ''' changed here.
        ''' </summary>
        Private Sub _bgwUpdateCheck_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles _bgwUpdateCheck.RunWorkerCompleted

            If UpdateCheckResult = 2 Then
                'There is an update available - show this
                CheckForUpdatesHyperlink.Caption = "Update available"
                ' Pumps pending messages so the new hyperlink caption paints before the tray icon
                ' appears.
                Application.DoEvents()
                notifyiconUpdate = New NotifyIcon
                notifyiconUpdate.Icon = My.Resources.bpa
                notifyiconUpdate.Visible = True
                ' The balloon timeout is 60000 ms, that is one minute.
                notifyiconUpdate.ShowBalloonTip(60000, "Contoso Health", "Update Available - click here to update", ToolTipIcon.Info)
            End If


            _bgwUpdateCheck = Nothing
        End Sub

#End Region

#Region "Click Events"

        Private Sub barbtnitemClientImport_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barbtnitemClientImport.ItemClick
            ' Any other country code is refused with a message before the permission check, so no
            ' permission prompt appears in that case.
            If My.MyApplication.MPS.CountryCode <> 61 Then
                XtraMessageBox.Show("Sorry: Client Import is only available for Australian customers at present" & vbNewLine & _
                                    "Please contact support@contoso.example and we will assist you with your import", "Client Import  - Australia Only", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not PermittedToRun(5007, False) Then Exit Sub

            ' The import window opens as an MDI child of this form without waiting for it to
            ' close.
            Dim ImportOpen As New ClientImport With {.MdiParent = Me}
            ImportOpen.Show()
        End Sub


        Private Sub barbtnitmGettingStarted_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barbtnitmGettingStarted.ItemClick
            ' Not an MDI child: a separate top-most window that stays above the main form.
            Dim GSOpen As New GettingStarted With {.TopMost = True}
            GSOpen.Show()
        End Sub

        Private Sub barbtnitmPermissions_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barbtnitmPermissions.ItemClick

            If PermittedToRun(5000, False) Then
                Dim sf As New PermissionsManagement With {.MdiParent = Me}
                sf.Show()
            End If
        End Sub

        Private Sub barbtnitmSyncFiles_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles barbtnitmSyncFiles.ItemClick
            ' The sync button does nothing when no sync object has been set up.
            If IsNothing(_mPSync) Then
                Exit Sub
            Else
                _mPSync.SyncFiles()
            End If
        End Sub


        ''' <summary>
        ''' Launches caltebexmanager.exe with "update", not the background checker, and does not
        ''' wait for it. Only a failure to start is reported.
        ''' </summary>
        Private Shared Sub CheckForUpdate()
            'Let the background update run its course
            'Be consistent with update check instruction, and look for latest version

            Try
                ' Starts the update manager with no wait; the returned process is not used after
                ' start.
                Dim Updater As System.Diagnostics.Process = System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "caltebexmanager.exe"), "update")

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error starting the vellaLix Updater")
            End Try
        End Sub


        Private Sub CheckForUpdatesHyperlink_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles CheckForUpdatesHyperlink.OpenLink
            'launch the updater to check for updates
            CheckForUpdate()

        End Sub

        Private Sub DateNavigator1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles DateNavigator1.EditValueChanged
            ' Notes reload only for value changes that happen while no mouse button is held on the
            ' navigator.
            If Not _dateNavigatorProcessing Then LoadNotes()
        End Sub


        Private Sub DateNavigator1_MouseDown(sender As System.Object,
                                            e As System.Windows.Forms.MouseEventArgs) Handles DateNavigator1.MouseDown
            ' Set on press so that the date changes made while clicking or dragging do not each
            ' reload the notes.
            _dateNavigatorProcessing = True
        End Sub


        Private Sub DateNavigator1_MouseUp(sender As System.Object,
                                           e As System.Windows.Forms.MouseEventArgs) Handles DateNavigator1.MouseUp
            ' Cleared on release; this handler does not reload the notes itself.
            _dateNavigatorProcessing = False
        End Sub
#End Region

    End Class


End Namespace
