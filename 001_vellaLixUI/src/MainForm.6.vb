' Drives the main ribbon window's shell behaviour: it colours the status bar and enables sync
' commands from the sync and network settings, sets the license link caption, gives each MDI tab
' an icon and switches ribbon navigation when the selected tab changes. It also launches help,
' remote support and the About box, checks the SMS balance, and shows whether the appointment list
' needs refreshing. The ApptBook field is shared by these paths. GetAppointmentBook creates it
' once and must run before anything reads its scheduler. SetNetwork and CheckForNewAppointments
' only touch it after a Nothing check.
Imports Mindscape.Raygun4Net.Messages
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter

Namespace vellaLix.UI

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IMain
    Implements TelriRa.ITyro
    Implements MPSync.ISyncView
    Implements MPGCal.IGCal

    ''' <summary>
    ''' The status bar and sync commands depend on two inputs: whether this computer syncs, and the
    ''' Mode setting. When it does not sync, the indicator always reads online, and the Sync, Sync
    ''' Everything and Recreate buttons are left as they were. The Mode test is an exact match on
    ''' "Online", so any other value, including an empty one, takes the offline branch.
    ''' </summary>
    Public Sub SetNetwork()
        ' This is evaluated once, before any branch. AndAlso keeps Visible from being read on a
        ' Nothing book, and a hidden book's sync button is left alone.
        Dim doesAppointmentBookExist As Boolean = Not IsNothing(ApptBook) AndAlso ApptBook.Visible

        If My.MyApplication.MPS.ComputerSyncs Then
            Select Case My.Settings.Mode
                Case "Online"
                    statBarNetworkMode.Glyph = My.Resources.network_ok_16
                    txtNetworkMode.Appearance.BackColor = Color.LightGreen
                    barbtnitmDataMaintenance.Enabled = True
                    barbtnitmMaintenance.Enabled = True
                    ' A failure here is reported to Raygun in the background, tagged with the
                    ' current user's name. The method then still sets the status caption; the two
                    ' maintenance buttons above are already enabled by that point.
                    Try
                        statBarLastUpdate1.Enabled = True
                        barbtnitmRecreateAppointments.Enabled = True
                        baritmSyncEverything.Enabled = True
                        barbtnitmSync.Enabled = True
                        If doesAppointmentBookExist Then ApptBook.barbtnitmSyncAppts.Enabled = True
                    Catch ex As Exception
                        My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                    End Try

                    statBarNetworkMode.EditValue = "Connected - Working Online"
                ' In offline mode the two maintenance buttons are not disabled, so they keep
                ' whatever state they had before.
                Case Else
                    statBarNetworkMode.Glyph = My.Resources.network_delete_16
                    txtNetworkMode.Appearance.BackColor = Color.PaleVioletRed
                    barbtnitmSync.Enabled = False
                    baritmSyncEverything.Enabled = False
                    barbtnitmRecreateAppointments.Enabled = False
                    statBarLastUpdate1.Enabled = False
                    Try
                        If doesAppointmentBookExist Then ApptBook.barbtnitmSyncAppts.Enabled = False
                    Catch ex As Exception
                        My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                    End Try

                    statBarNetworkMode.EditValue = "Disconnected - Working Offline"
            End Select
        Else
            statBarNetworkMode.Glyph = My.Resources.network_ok_16
            txtNetworkMode.Appearance.BackColor = Color.LightGreen
            barbtnitmDataMaintenance.Enabled = True
            barbtnitmMaintenance.Enabled = True
            Try
                statBarLastUpdate1.Enabled = True
                If doesAppointmentBookExist Then ApptBook.barbtnitmSyncAppts.Enabled = True
            Catch ex As Exception
                My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
            End Try
            statBarNetworkMode.EditValue = "Connected - Working Online"
        End If
        ' This repaints the status item so the new glyph and caption show straight away.
        statBarNetworkMode.Refresh()
    End Sub

    Private Sub ShowGettingStarted()
        Dim gs As New GettingStarted
        gs.TopMost = True
        gs.StartPosition = FormStartPosition.CenterScreen
        gs.Show()
    End Sub

    Private Sub StartNotificationTimer()
        Dim interval As Integer

        interval = 30000 '30 seconds

        ' A new timer is built on every call; CheckForNewAppointments only calls this while
        ' NotificationTimer is Nothing, so in that path it is created once.
        NotificationTimer = New Timer()
        With NotificationTimer
            .Interval = interval
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' OKtoClose is set first and read again after the visible child tabs are closed. The main form
    ''' closes only if the flag is still True at that point.
    ''' </summary>
    Private Sub ExitApplication(sender As Object, e As ItemClickEventArgs) Handles barbtnitmExit.ItemClick, barbtnitmExitSmall.ItemClick, barbtnExitApp.ItemClick
        OKtoClose = True
        ' The loop runs backwards so that closing a child, which can remove its page, does not
        ' shift the indexes still to be visited.
        For i As Integer = XtraTabbedMdiManager1.Pages.Count - 1 To 0 Step -1
            If XtraTabbedMdiManager1.Pages(i).PageVisible Then
                XtraTabbedMdiManager1.Pages(i).MdiChild.Close()
            End If
        Next


        If OKtoClose Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The link is always made visible, then set to release when not in trial mode and either
    ''' license check passes, and to activate otherwise. The Tag records which action applies.
    ''' Because And and Or don't short-circuit, both license checks run even in trial mode.
    ''' </summary>
    Private Sub SetHyperlinkTextBasedOnLicenseType()

        barbtnitmActivateLicense.Visibility = BarItemVisibility.Always

        If My.Application._trialMode = False And (CalteBex.CalteBex.HasFullLicense() Or CalteBex.CalteBex.IsSubscription() = True) Then
            barbtnitmActivateLicense.Caption = "Deactivate license..."
            barbtnitmActivateLicense.Tag = "Release"
            baredtitmGettingStarted.Visibility = BarItemVisibility.Never
        Else
            barbtnitmActivateLicense.Caption = "Activate license..."
            barbtnitmActivateLicense.Tag = "Activate"
            baredtitmGettingStarted.Visibility = BarItemVisibility.Always
        End If

        ' In hosted mode the button is disabled whichever caption it has, and nothing in this
        ' method enables it again.
        If My.Settings.MPLiveHosted Then
            barbtnitmActivateLicense.Enabled = False
        End If

    End Sub

    Private Sub SuggestionsHyperLinkEdit1_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles SuggestionsHyperLinkEdit1.OpenLink
        ' Any failure to open the support page is swallowed, so the user sees nothing.
        Try
            Process.Start("http://support.clinicsoft.example")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The icon is picked by the child form's Name. Names not listed keep the page's default image.
    ''' ClientReports and HIAuditLogReport share the same icon.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_PageAdded(sender As Object, e As DevExpress.XtraTabbedMdi.MdiTabPageEventArgs) Handles XtraTabbedMdiManager1.PageAdded

        Select Case e.Page.MdiChild.Name
            Case "InvoiceMasterForm"
                e.Page.Image = My.Resources.invoice_16
            Case "AppointmentBookView"
                e.Page.Image = My.Resources.calendar_month16
            Case "ClientForm"
                e.Page.Image = My.Resources.clients_16
            Case "Reminders"
                e.Page.Image = My.Resources.time_frame_16
            Case "TemplateEditorDX"
                e.Page.Image = My.Resources.document_16
            Case "ClientExportExtended"
                e.Page.Image = My.Resources.clients_down_16
            Case "OutstandingInvoices"
                e.Page.Image = My.Resources.invoice_clock_16
            Case "BankingReport"
                e.Page.Image = My.Resources.deposit_16
            Case "TransactionReport"
                e.Page.Image = My.Resources.taxes_info_16
            Case "ItemSalesReport"
                e.Page.Image = My.Resources.sign_dollar_info_16
            Case "ReferralReport"
                e.Page.Image = My.Resources.user_info_16
            Case "Preview"
                e.Page.Image = My.Resources.preview_16
            Case "OutstandingBalance"
                e.Page.Image = My.Resources.balance_info_16
            Case "Referrals"
                e.Page.Image = My.Resources.execute_info_16
            Case "ClientBirthdaysView"
                e.Page.Image = My.Resources.clients_fav_16
            Case "ClientStats"
                e.Page.Image = My.Resources.network_monitor_16
            Case "AppointmentsNotInvoiced"
                e.Page.Image = My.Resources.calendar_month_cancel_16
            Case "AppointmentSummaryReport"
                e.Page.Image = My.Resources.calendar_month_write_16
            Case "ClientReports"
                e.Page.Image = My.Resources.role_zoom_16
            Case "DraftInvoices"
                e.Page.Image = My.Resources.invoice_add_16
            Case "BaseMaintenance"
                e.Page.Image = My.Resources.ftp_site_config_16
            Case "DeletionRelatedRecords"
                e.Page.Image = My.Resources.delete_16
            Case "ClientImport"
                e.Page.Image = My.Resources.clients_next_16
            Case "HIAuditLogReport"
                e.Page.Image = My.Resources.role_zoom_16
            Case "MPPDFViewer"
                e.Page.Image = My.Resources.pdf16
            Case "MPBrowser"
                e.Page.Image = My.Resources.Capricorn_MAINICON
        End Select

        ' PictureEdit1 is pushed behind the other controls after each new tab is added.
        PictureEdit1.SendToBack()

    End Sub

    Private Sub XtraTabbedMdiManager1_SelectedPageChanged(sender As Object, e As EventArgs) Handles XtraTabbedMdiManager1.SelectedPageChanged
        ' This is cleared first so frmActiveEditor only holds a form while a TemplateEditorDX tab
        ' is selected.
        frmActiveEditor = Nothing

        If Not XtraTabbedMdiManager1.SelectedPage Is Nothing Then
            Select Case XtraTabbedMdiManager1.SelectedPage.MdiChild.Name
                Case "AppointmentBookView"
                    UpdateNavigation("Appointments", True)

                Case "ClientForm"
                    UpdateNavigation("Clients", True)

                Case "TemplateEditorDX"
                    frmActiveEditor = CType(XtraTabbedMdiManager1.SelectedPage.MdiChild, TemplateEditorDX)
                    UpdateNavigation("Letters", False)
                    ' For a label template, the ribbon switches to the page whose text is
                    ' "Labels".
                    If frmActiveEditor.IsLabelTemplate Then
                        RibbonControl1.SelectedPage = Me.RibbonControl1.TotalPageCategory.GetPageByText("Labels")
                    End If

                Case "InvoiceMasterForm"
                    UpdateNavigation("Invoices", True)

                Case "BaseMaintenance"
                    UpdateNavigation("DataMaintenance", True)

                Case "Reminders"
                    UpdateNavigation("Reminders", True)

                Case Else
                    ' Unlisted forms are classified by Tag. For example, a Tag of "REPORT_Bank"
                    ' gives Mid(…,1,6) = "REPORT", so Reports navigation is used. A Tag of "PDF"
                    ' fails that test, because Mid only returns "PDF", but it matches the second
                    ' check and selects the PDF viewer pages.
                    Dim ReportName = XtraTabbedMdiManager1.SelectedPage.MdiChild.Tag
                    If Not IsNothing(ReportName) AndAlso Mid(ReportName.ToString, 1, 6) = "REPORT" Then UpdateNavigation("Reports", True)
                    If Not IsNothing(ReportName) AndAlso ReportName.ToString.Equals("PDF") Then
                        UpdateRibbonPages("PDFViewer")
                    End If
            End Select
        End If
    End Sub

    Private Sub barbtnitmOnlineHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmOnlineHelp.ItemClick
        RemoteSupportLoad()
    End Sub

    ''' <summary>
    ''' This starts caltebexmanager.exe from the startup folder with a "support f:&lt;first&gt;
    ''' l:&lt;last&gt;" argument string. " e:&lt;email&gt;" is appended only when the email is not
    ''' Nothing. Any start failure is shown in a message box with the exception text.
    ''' </summary>
    Private Shared Sub RemoteSupportLoad()
        Try
            If (Not My.MyApplication.CurrentUser.UserEmailAddress Is Nothing) Then
                Process.Start(Application.StartupPath & "\caltebexmanager.exe",
                              String.Format("support f:{0} l:{1} e:{2}", My.MyApplication.CurrentUser.UserFirstName,
                                            My.MyApplication.CurrentUser.UserLastName,
                                            My.MyApplication.CurrentUser.UserEmailAddress))
            Else
                Process.Start(Application.StartupPath & "\caltebexmanager.exe",
                              String.Format("support f:{0} l:{1}", My.MyApplication.CurrentUser.UserFirstName,
                                            My.MyApplication.CurrentUser.UserLastName))
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error starting the Remote Support Client")
        End Try
    End Sub

    Private Sub barbtnitmAbout_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmAbout.ItemClick
        ' Using disposes the dialog once the modal ShowDialog returns.
        Using AboutDlg As New AboutBox
            AboutDlg.ShowDialog()
        End Using
    End Sub

#Region "SMS"


    Sub CheckSMSBalance()
        ' The wait cursor covers the synchronous balance lookup. Finally restores the old cursor
        ' on the early return and on exceptions.
        Dim currentcursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim SMSBalance = New uSMS(New SMSHelper).GetSMSBalance
            ' "Not Available" is a sentinel: in that case the shown balance is left unchanged.
            If SMSBalance = "Not Available" Then
                Return
            End If

            SetSMSBalance(SMSBalance)
        Finally
            Cursor.Current = currentcursor
        End Try

    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever worker is currently assigned.
    ''' </summary>
    Dim WithEvents smsbgworker As System.ComponentModel.BackgroundWorker

    Private Sub CheckSMSBalanceBackground()
        ' Each call assigns a fresh worker and starts it on a thread-pool thread. An earlier
        ' worker is not cancelled.
        smsbgworker = New System.ComponentModel.BackgroundWorker()
        smsbgworker.WorkerSupportsCancellation = True
        smsbgworker.RunWorkerAsync()
    End Sub
#End Region


    Private Sub mnuSearchHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmHelpSmall.ItemClick, barbtnitmHelp.ItemClick
        GetHelp()
    End Sub

    Private Shared Sub GetHelp()
        Dim Caller As String = Application.StartupPath


        Try
            ' This opens the help site in the default browser. If that fails, a warning tells the
            ' user to enter the address by hand, with CR LF splitting the message into two lines.
            Dim hlpptr = Process.Start("http://helpv6.clinicsoft.example")
        Catch E As Exception
            MessageBox.Show("ClinicSoft was Unable to start your web browser to visit the site http://helpv6.clinicsoft.example" & Chr(13) & Chr(10) & "Please open your browser and enter the address manually", "Unable to initiate browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    Private Sub barbtnitmAppointmentNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmMenuNewAppointment.ItemClick, barbtnitmNewAppointment.ItemClick
        If Not IsNothing(ActiveMdiChild) AndAlso ActiveMdiChild Is My.Forms.m_ClientForm Then
            If CType(ActiveMdiChild, ClientForm).ClientGUID <> Guid.Empty Then
                CreateNewAppointment(ClientForm.ClientGUID, True)
            Else
                CreateNewAppointment()
            End If
        Else
            CreateNewAppointment()
        End If

    End Sub

    Public Sub CheckForNewAppointments()
        ' This does nothing on computers that sync. The notifier is created on first use and
        ' reused on later calls.
        If My.MyApplication.MPS.ComputerSyncs Then Return
        If IsNothing(apptRefreshRequiredNotifier) Then apptRefreshRequiredNotifier = New AppointmentRefreshRequiredNotifier

        Dim isAppointmentListUpDateToDate As Boolean = apptRefreshRequiredNotifier.IsUpToDate()

        ' Green means the list is current. Red, together with "Refresh Required", means the list
        ' is stale. The appointment book's sync button is coloured the same way when the book
        ' exists.
        If isAppointmentListUpDateToDate Then
            txtLastUpdate.Appearance.BackColor = Color.Green
            If Not IsNothing(ApptBook) Then ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Green
        Else
            statBarLastUpdate1.EditValue = "Refresh Required"
            txtLastUpdate.Appearance.BackColor = Color.Red
            If Not IsNothing(ApptBook) Then ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Red
        End If

        ' The 30-second timer starts only on the first call.
        If IsNothing(NotificationTimer) Then
            StartNotificationTimer()
        End If
    End Sub

    Private Sub CreateNewAppointment()
        CreateNewAppointment(Guid.Empty, False)
    End Sub

    Private Sub CreateNewAppointment(ClientGUID As Guid, CreatedRemotely As Boolean)
        Dim currentcursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            ' GetAppointmentBook guarantees that ApptBook exists and is shown. DoEvents then lets
            ' it process pending messages before its visible calendars are counted.
            GetAppointmentBook()
            My.Application.DoEvents()

            ' With zero visible calendars there is nothing to book against, so the user is told
            ' how to show some instead.
            If ApptBook.schAppointments.ActiveView.GetFilteredResources.Count > 0 Then
                ApptBook.CreateNewAppointment(ClientGUID, CreatedRemotely)
            Else
                XtraMessageBox.Show("No visible Calendars exist in the appointment book" & Chr(13) & Chr(10) &
                                    "Select calendars from the list on the right or from Options > Calendars",
                                    "Create New Appointment", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Finally
            Cursor.Current = currentcursor
        End Try
    End Sub

    Private Sub barbtnitmAppointments_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmAppointments.ItemClick
        GetAppointmentBook()
    End Sub

    Friend Sub GetAppointmentBook()

        Dim currentCursor As Cursor = Cursor.Current

        Try
            ' The book is built only once. The wait dialog appears just for that first load, and
            ' later calls reuse and front the same instance.
            If IsNothing(ApptBook) Then
                Cursor.Current = Cursors.WaitCursor
                ShowNewWaitDialog("Loading Appointment Book...")

                ApptBook = New AppointmentBookView
            End If

            With ApptBook
                .MdiParent = Me
                .Show()
                .Visible = True
                .BringToFront()

                ' This moves the scheduler start forward to today if it shows an earlier date;
                ' later dates are kept.
                If .schAppointments.Start < Today Then .schAppointments.Start = Today

                ' The date navigator is rebound to this book's scheduler on every call.
                DateNavigator1.SchedulerControl = ApptBook.schAppointments
                DateNavigator1.Refresh()
            End With
        Finally
            ' Finally always hides the wait dialog and runs the credit warning check, including
            ' when the book was already open.
            Cursor.Current = currentCursor
            HideNewWaitDialog()
            ApptBook.StartUpCheckCreditWarning()
        End Try
    End Sub

    Private Sub barbtnitmClientDocument_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnitmClientDocument.ItemClick

        Dim classClientContact As New ClientContact

        ' When a form named ClientForm is open, the document is added for its control's
        ' ClientGUID; otherwise Nothing is passed.
        If IsNothing(CType(My.Application.OpenForms("ClientForm"), ClientForm)) = False Then
            classClientContact.AddDocument(GetClientForm.cControl.ClientGUID)
        Else
            classClientContact.AddDocument(Nothing)
        End If

    End Sub

    Public Shared Function GetClientForm() As ClientForm
        ' This looks the form up by Name in OpenForms. If none is open, it returns a new instance
        ' that has not been shown, and the caller decides what to do with it.
        If IsNothing(My.Application.OpenForms("ClientForm")) Then
            Return New ClientForm
        Else
            Return CType(My.Application.OpenForms("ClientForm"), ClientForm)
        End If

    End Function
End Class
End Namespace
