' Main ribbon window of the application. The constructor picks the graphics mode and keeps the
' form hidden. MainForm_Load then builds the most-recent lists, creates the presenter with this
' form as its view, applies the skin, shows or hides the sync UI for this computer, loads
' templates and reports, and starts background checks and timers before showing the form maximized
' and closing the splash screen. Closing may prompt for a backup, then stops timers, workers and
' sync, and saves the MRU lists, selected tab and skin. FormClosed can then power off the PC.
' Manual sync calls share three guards: the computer syncs, no sync is running, and the app is
' online.
Imports Mindscape.Raygun4Net
Imports MPSync
Imports MPGCal
Imports System.Drawing.Text
Imports System.ServiceModel
Imports System.IO
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraPdfViewer
Imports TelriRa
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins

Namespace vellaLix.UI
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements IMain, ISyncView, IGCal, ITyro
    ''' <summary>
    ''' Per-user folder under UserFiles, named by the user's ID. It is built when the form instance
    ''' is created, so CurrentUser must already be set. The MRU files are read from it at load and
    ''' written back at close.
    ''' </summary>
    Dim _userDir As String = Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString)
    Dim _NotificationID As Guid = Guid.Empty
    Friend arMRUClientList As MRUArrayList = Nothing
    Friend arMRUTransactionList As MRUArrayList = Nothing
    ''' <summary>
    ''' Only the shutdown dialog sets this to True. BackupLocalOrNetworkDb reads it to skip the
    ''' completion message, and MainForm_FormClosed reads it to power off the machine.
    ''' </summary>
    Dim ShutDownOnClose As Boolean = False

#Region "Fields"
    Private _countryCode As String = My.MyApplication.MPS.CountryCode
    Private _practiceName As String = My.MyApplication.MPS.PracticeName
    Private _userName As String = My.MyApplication.CurrentUser.UserFirstLastName

    Private mbsUpdateRequired As String = ""
#End Region

#Region "Constructors"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DevExpress.XtraEditors.Popup.SimplePopupBaseForm.ForceRemotingCompatibilityMode = SystemInformation.TerminalServerSession

        ' In low graphics mode the skin gallery is disabled and bonus skins are not registered.
        ' MainForm_Load also skips skin setup in this mode, so the two checks must stay in step.
        If My.MyApplication.MPS.LowGraphicsMode Then
            My.MyApplication.InitGlobalOptions()
            pgeSkins.Enabled = False
            SkinRibbonGalleryBarItem1.Enabled = False
        Else
            BonusSkins.Register()
        End If
        ' The form stays hidden until MainForm_Load has finished its startup work and sets Visible
        ' back to True.
        Me.Visible = False
        LoadSystem()
    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Exposes the ribbon through IMain so code holding only the interface can reach it. The setter
    ''' replaces the form's reference to the control.
    ''' </summary>
    Public Property MainFormRibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl Implements IMain.MainFormRibbonControl
        Get
            Return RibbonControl1
        End Get
        Set(value As DevExpress.XtraBars.Ribbon.RibbonControl)
            RibbonControl1 = value
        End Set
    End Property
#End Region

#Region "Methods"

    Private Sub LoadSystem()
        ' Cached here and read by MainForm_Load to decide the sync UI and whether to create
        ' _mPSync. SyncDatabaseNow and SyncGroup read ComputerSyncs again directly.
        _isSyncInstalled = My.MyApplication.MPS.ComputerSyncs

        ' The test form button appears only while a debugger is attached.
        If Debugger.IsAttached Then
            barbtnitmTestForm.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            barbtnitmTestForm.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        'If user has a value in the registry, select the matching client tab.
        Dim activeTab As String = My.Computer.Registry.CurrentUser.GetValue(regKeyMainClientTab, "")
        ' An empty registry value leaves the designer's default tab. Any other stored name that is
        ' not the previous-appointments page selects the MRU tab, so a stale or renamed tab name
        ' falls back to MRU.
        If Not String.IsNullOrEmpty(activeTab) Then
            If activeTab = tbpPrevAppt.Name Then
                tbpClientNav.SelectedTabPage = tbpPrevAppt
            Else
                tbpClientNav.SelectedTabPage = tbpClientMRU
            End If
        End If

        ' The RTF help text is turned into bytes with the system default encoding and loaded as
        ' RTF into the reminders editor.
        Dim memRTF As New System.IO.MemoryStream(System.Text.Encoding.Default.GetBytes(My.Resources.RemindersHowTo))
        RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        RichEditControl1.LoadDocument(memRTF, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
    End Sub

    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 is tested first, so Ctrl+F1 opens help only. Ctrl+F and Ctrl+S are checked
        ' independently of each other.
        If e.KeyCode = Keys.F1 Then
            GetHelp()
        Else
            If e.Control AndAlso e.KeyCode = Keys.F Then
                FindClient()
            End If
            If e.Control AndAlso e.KeyCode = Keys.S Then
                OpenSettings()
            End If
        End If
    End Sub

    Private Sub OpenSettings()
        ' MPSettings.exe is expected beside the application executable. Any exception from
        ' Process.Start becomes a warning box instead of propagating.
        Dim loadingPath As String = Application.StartupPath

        Try
            System.Diagnostics.Process.Start(Path.Combine(loadingPath, "MPSettings.exe"))
        Catch ex As Exception
            MessageBox.Show("Jallevio Allied was Unable to find MPSettings.exe " & vbCrLf & "Please contact Support", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The client list holds 10 entries and the transaction list 20. Each list is restored
            ' from its file in _userDir, and FormClosing saves it to the same path.
            arMRUClientList = New MRUArrayList(pnlMRUClients, imageCollectionPins.Images(0), imageCollectionPins.Images(1), 10)
            AddHandler arMRUClientList.LabelClicked, AddressOf OnClientLabelClicked
            InitMostRecentList(arMRUClientList, Path.Combine(_userDir, mrClientsFileName))

            arMRUTransactionList = New MRUArrayList(pnlMRUTransactions, imageCollectionPins.Images(0), imageCollectionPins.Images(1), 20)
            AddHandler arMRUTransactionList.LabelClicked, AddressOf OnTransactionLabelClicked
            InitMostRecentList(arMRUTransactionList, Path.Combine(_userDir, mrTransactionsFileName))

            ' Forces the ribbon to build its pages and items before later steps set SelectedPage
            ' and item visibility.
            RibbonControl1.ForceInitialize()

            ' When _debugStartup is on, numbered message boxes pause startup at each checkpoint so
            ' a failing step can be located.
            If My.Application._debugStartup Then MsgBox("Pre")
            ' The presenter receives this form as its view. Later calls such as GetNotification
            ' and ExportSettings go through it.
            presenter = New vellaLix.MPPresenter.MainPresenter(Me)
            If My.Application._debugStartup Then MsgBox(1)

            ' The stored location is assigned before the EditValueChanged handler is attached
            ' further down, so this initial value does not trigger that handler.
            baritmLocation.EditValue = My.MyApplication.MPS.UserCurrentLocation
            LocationColourUpdate()

            If Not My.MyApplication.MPS.LowGraphicsMode Then
                DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(SkinRibbonGalleryBarItem1, True)
                SetSkin(My.MyApplication.MPS.Skin)
            End If

            RibbonControl1.SelectedPage = pgeAppointments

            If My.Application._debugStartup Then MsgBox("1a")

            SetHyperlinkTextBasedOnLicenseType()

            If My.Application._debugStartup Then MsgBox(2)

            'By default, hide these fields unless Sync is enabled.
            barbtnitmSync.Visibility = BarItemVisibility.Never
            ' Everything sync-related starts hidden. The If/Else below sets each item again; only
            ' the Else branch also hides the last-update and network-mode status items.
            barbtnitmSyncFiles.Visibility = BarItemVisibility.Never
            barbtnitmRecreateAppointments.Visibility = BarItemVisibility.Never
            pgegrpSyncAppt.Visible = False
            pgeSyncClient.Visible = False
            pgeSync.Visible = False
            pgeSyncInv.Visible = False
            pgeSyncLetters.Visible = False
            pgeSyncReports.Visible = False

            'This is set per computer. Set on the options screen.
            If _isSyncInstalled Then
                ' With sync enabled, the last-update item is shown, but statBarNetworkMode is left
                ' as it is.
                statBarLastUpdate1.Visibility = BarItemVisibility.Always
                barbtnitmSync.Visibility = BarItemVisibility.Always
                barbtnitmSyncFiles.Visibility = BarItemVisibility.Always
                barbtnitmRecreateAppointments.Visibility = BarItemVisibility.Always
                pgegrpSyncAppt.Visible = True
                pgeSyncClient.Visible = True
                pgeSync.Visible = True
                pgeSyncInv.Visible = True
                pgeSyncLetters.Visible = True
                pgeSyncReports.Visible = True
            Else
                statBarLastUpdate1.Visibility = BarItemVisibility.Never
                statBarNetworkMode.Visibility = BarItemVisibility.Never
                barbtnitmSync.Visibility = BarItemVisibility.Never
                barbtnitmSyncFiles.Visibility = BarItemVisibility.Never
                barbtnitmRecreateAppointments.Visibility = BarItemVisibility.Never
                pgegrpSyncAppt.Visible = False
                pgeSyncClient.Visible = False
                pgeSync.Visible = False
                pgeSyncInv.Visible = False
                pgeSyncLetters.Visible = False
                pgeSyncReports.Visible = False
            End If

            If My.Application._debugStartup Then MsgBox(3)
            ' The sync engine exists only when sync is installed. SyncDatabaseNow and SyncGroup
            ' check ComputerSyncs before using _mPSync.
            If _isSyncInstalled Then
                _mPSync = New MPSync.Main
                _mPSync.Startup(Me, False)
            End If
            If My.Application._debugStartup Then MsgBox(5)

            ' LoadLetterTemplates runs before the Directory.Exists check because it may replace a
            ' blank TemplateLocation with UserFiles, and the watcher should then watch that
            ' fallback.
            LoadLetterTemplates()

            If Directory.Exists(My.MyApplication.MPS.TemplateLocation) Then
                LoadTemplateFolderWatcher()
            End If

            LoadCustomReports()
            LoadDataMaintenanceLinks()

            ' With no SMS details entered, the balance item is hidden. Otherwise the balance is
            ' fetched in the background.
            Dim helper As New SMSHelper
            If Not (helper.SMSDetailsEntered) Then
                SMSBalance.Visibility = BarItemVisibility.Never
            Else
                CheckSMSBalanceBackground()
            End If

            ' The MBS import check needs both the permission and a non-empty Medicare certificate
            ' thumbprint.
            If (PermissionsManager.HasPermission(PermissionsManager.Permission.ImportMedicarePDF) AndAlso My.MyApplication.MPS.MedicareCertificateThumbprint.Length > 0) Then
                CheckMBSImportBackground()
            End If

            barBtnItmAuditLog.Enabled = PermissionsManager.HasPermission(PermissionsManager.Permission.AccessAuditLogs)

            If My.Application._debugStartup Then MsgBox(8)
            StartNotificationTimer()
            ' The update check is deferred by 30000 ms (30 seconds). The tick handler stops and
            ' disposes the timer, so it fires once.
            If (My.MyApplication.MPS.CheckForUpdatesOnStartup) Then
                UpdateCheckTimer = New Timer
                UpdateCheckTimer.Interval = 30000
                UpdateCheckTimer.Start()
            End If

            ' The location change handler is attached only after all startup assignments are done.
            LoadDictionaries()
            AddHandler baritmLocation.EditValueChanged, AddressOf baritmLocation_EditValueChanged
            NavBarControlMain.Refresh()

            ' The form is shown and maximized only after loading completes.
            Me.Visible = True
            Me.WindowState = FormWindowState.Maximized

            'only remove the ATAPS page if it's not needed - HI needed for all current practice types
            If My.MyApplication.MPS.PracticeType <> 12 Then
                ' The ATAPS report node is removed for every practice type except 12. The HI node
                ' below is removed regardless of practice type.
                treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "ATAPS"))
            End If

            treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "Health Identifier (HI) Service"))

            EnableVelviTia(My.MyApplication.MPS.VelviTiaActive)

            ' The format rules are addressed by position 0 to 3, so their order must match the
            ' designer. On each startup the date rules are rebased to the current day, using today
            ' at 00:00:00 and today at 23:59:59.
            With DirectCast(gvClientAppts.FormatRules, GridFormatRuleCollection)

                'reset format rule values
                'Overdue
                DirectCast(.Item(0).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = False

                'Today
                DirectCast(.Item(1).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New Date(Today.Year, Today.Month, Today.Day, 0, 0, 0)

                'Future
                DirectCast(.Item(2).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New Date(Today.Year, Today.Month, Today.Day, 0, 0, 0)
                DirectCast(.Item(2).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value2 = New Date(Today.Year, Today.Month, Today.Day, 23, 59, 59)

                'Cancelled
                DirectCast(.Item(3).Rule, DevExpress.XtraEditors.FormatConditionRuleValue).Value1 = New Date(Today.Year, Today.Month, Today.Day, 23, 59, 59)

            End With

            AddNavHandlers()


        Catch ex As System.Exception
            ' Any startup exception shows its message and stack trace. The Finally block closes
            ' the splash screen in every case, which requires a form named SplashScreen to be open
            ' at this point.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + vbNewLine + ex.StackTrace, "Error on startup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            My.Application.OpenForms("SplashScreen").Close()

        End Try

    End Sub

    ''' <summary>
    ''' Any previous watcher is dropped before the new one is created. It raises events only for the
    ''' top level of the template folder.
    ''' </summary>
    Private Sub LoadTemplateFolderWatcher()
        If Not IsNothing(templateFolderWatcher) Then
            templateFolderWatcher = Nothing
        End If
        templateFolderWatcher = New FileSystemWatcher(My.MyApplication.MPS.TemplateLocation)
        templateFolderWatcher.EnableRaisingEvents = True
        templateFolderWatcher.IncludeSubdirectories = False
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever FileSystemWatcher instance this field
    ''' currently holds.
    ''' </summary>
    Private WithEvents templateFolderWatcher As FileSystemWatcher

    ''' <summary>
    ''' Public so the letter tree can be rebuilt later. It clears all nodes first, so repeated calls
    ''' do not create duplicates.
    ''' </summary>
    Public Sub LoadLetterTemplates()
        treelistLetters.ClearNodes()

        Dim templatePath As String = My.MyApplication.MPS.TemplateLocation

        ' A blank template path falls back to UserFiles and saves that value to settings. If
        ' UserFiles is also blank, a message is shown and the tree stays empty.
        If (templatePath = String.Empty) Then
            ' set it to the current user files folder
            Dim defaultPath As String = My.MyApplication.MPS.UserFiles

            If String.Empty.Equals(defaultPath) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Letter Template location not set - Please select the location of your vellaLix Letter Templates in the Options window", "Template Location not set", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            My.MyApplication.MPS.TemplateLocation = defaultPath
            templatePath = defaultPath

        End If

        If Directory.Exists(templatePath) Then
            Dim Files = Directory.GetFiles(templatePath, "*.*", SearchOption.TopDirectoryOnly)

            Dim filecount As Integer = 1

            ' BeginUnboundLoad and EndUnboundLoad wrap the additions so the tree updates once
            ' rather than per node.
            treelistLetters.BeginUnboundLoad()
            For Each file In Files
                ' Only .doc, .docx and .rtf files are kept, compared case-insensitively, and any
                ' path containing a tilde is skipped. For example, "Referral.DOCX" becomes the
                ' node "Referral", while "~$Referral.docx" is skipped.
                If Not file.Contains("~") AndAlso (file.EndsWith(".doc", StringComparison.OrdinalIgnoreCase) _
                       Or file.EndsWith(".docx", StringComparison.OrdinalIgnoreCase) _
                       Or file.EndsWith(".rtf", StringComparison.OrdinalIgnoreCase)) Then
                    Dim Name As String = Path.GetFileNameWithoutExtension(file)
                    Dim Node As DevExpress.XtraTreeList.Nodes.TreeListNode = treelistLetters.AppendNode(New Object() {Name}, -1)
                End If
                filecount += 1
            Next
            treelistLetters.EndUnboundLoad()

            'Sort treelistletters alphabetically
            With treelistLetters
                ' After loading, the nodes are sorted ascending by the letters column.
                .BeginSort()
                .Columns("treelistcolLetters").SortOrder = SortOrder.Ascending
                .EndSort()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Backs up only when asked, always passing IsClosing = True to the database backup.
    ''' </summary>
    Private Sub CloseApplication(ByVal BackupNetworkAndLocal As Boolean, ByVal BackupDocs As Boolean)
        If BackupNetworkAndLocal Then
            BackupLocalOrNetworkDb(True, BackupDocs)
        End If
    End Sub

    ''' <summary>
    ''' Backs up the database to the configured location. When BackupDocs is set, it backs up local
    ''' documents and exports settings into the user's folder under UserFiles before backing up
    ''' UserFiles, so the export is included. The completion message is suppressed when Quiet is set
    ''' or the PC will power off. The Finally block hides the wait dialog on every path.
    ''' </summary>
    Public Sub BackupLocalOrNetworkDb(ByVal IsClosing As Boolean, BackupDocs As Boolean, Optional Quiet As Boolean = False)
        Try
            ShowNewWaitDialog("Backing up data...")
            Me.statBarLeft.Caption = "Backing up data... please wait..."
            Cursor = Cursors.WaitCursor

            Dim backupPresenter As New vellaLix.MPPresenter.Options_DatabaseBackupPresenter

            'We are using the same for both network and local
            backupPresenter.DatabaseBackup(My.MyApplication.MPS.DatabaseBackupLocation, IsClosing)

            If BackupDocs Then
                backupPresenter.DocumentBackup(My.MyApplication.MPS.LocalDocumentFolder, "local")
                presenter.ExportSettings(Path.Combine(My.MyApplication.MPS.UserFiles, CStr(My.MyApplication.CurrentUser.UserID)), My.MyApplication.MPS)
                backupPresenter.SettingsBackup(My.MyApplication.MPS.UserFiles)
            End If

            ' The last backup time is recorded only when no exception occurred.
            My.MyApplication.MPS.LastBackupDateTime = Now.ToString
            Me.statBarLeft.Caption = "Ready"

            If (ShutDownOnClose = False) And Not (Quiet) Then
                HideNewWaitDialog()

                XtraMessageBox.Show("Backup completed", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Cursor = Cursors.Default
        Catch ex As Exception
            HideNewWaitDialog()

            XtraMessageBox.Show("Error when backing up database - Message:" & vbNewLine & ex.Message, "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            HideNewWaitDialog()

        End Try

    End Sub

    'Update Stuff

    Private Sub UpdateCheckTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateCheckTimer.Tick
        ' Stopping and disposing the timer on the first tick makes the update check run once per
        ' session.
        UpdateCheckTimer.Stop()
        UpdateCheckTimer.Dispose()
        _bgwUpdateCheck = New BackgroundWorker

        ' The update check runs on a background worker, off the UI thread.
        _bgwUpdateCheck.RunWorkerAsync()
    End Sub

    Private Sub UpdateStatusAndNotes()
        Try
            ' SQL server mode is refreshed only while the form is visible. Any failure is logged
            ' with a timestamp instead of being raised.
            If Me.Visible Then
                My.Application.SetSQLServerMode()
            End If
        Catch ex As Exception
            My.Application.Log.WriteEntry(Now.ToString & ": " & ex.Message, TraceEventType.Error)
        End Try
    End Sub

    Public Sub UpdateStatusAndNotesPostSQLCheck() Implements IMain.UpdateStatusAndNotesPostSQLCheck
        ' The network state is refreshed first. Appointments and notifications are checked only
        ' when the app is online.
        SetNetwork()
        Try
            If My.MyApplication.Online Then

                CheckForNewAppointments()
                ' The CheckingNotes flag stops an overlapping call from fetching notifications
                ' twice. Fetching is also skipped while an alert form is showing.
                If Not AlertFormShowing AndAlso CheckingNotes = False Then
                    CheckingNotes = True

                    'Query the db for the last notification
                    'If the notification is not for this user, check whether it needs to be processed,e.g. has the snooze expired
                    'If it is, show it
                    presenter.GetNotification()
                    CheckingNotes = False
                End If
            End If
        Catch ex As Exception
            ' Errors go to Raygun only when error reporting is enabled, tagged with the user's
            ' name. A failure to send is ignored.
            If My.MyApplication.MPS.SendErrorReport Then
                Try
                    My.MyApplication.RayGun.SendInBackground(ex, Nothing, Nothing, New Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(My.MyApplication.CurrentUser.UserFirstLastName))
                Catch

                End Try
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Exposed through IMain so holders of the interface can read or set the notes-check guard.
    ''' </summary>
    Public Property CheckingNotes As Boolean Implements IMain.CheckingNotes
        Get
            Return _CheckingNotes
        End Get
        Set(value As Boolean)
            _CheckingNotes = value
        End Set
    End Property

    Private Sub barbtnitmSyncStatus_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSyncDBNow.ItemClick
        SyncDatabaseNow()
    End Sub

    ''' <summary>
    ''' All three guards must pass before syncing: this computer syncs, no sync is already running,
    ''' and the app is online.
    ''' </summary>
    Private Sub SyncDatabaseNow()
        If Not My.MyApplication.MPS.ComputerSyncs Then
            Return
        End If

        If SyncInProgress Then
            Return
        End If

        If Not My.MyApplication.Online Then
            Return
        End If

        ' The flag is set before the sync starts so the appointment book is refreshed after the
        ' sync.
        RefreshAppointmentBook = True
        _mPSync.SyncDB()

    End Sub

    Public Sub SyncGroup(Group As MPSync.MPSync.ScopeGroup)
        If Not My.MyApplication.MPS.ComputerSyncs Then
            Return
        End If

        If SyncInProgress Then
            Return
        End If

        If Not My.MyApplication.Online Then
            Return
        End If

        ' Only the Appointments and Sets groups mark the appointment book for refresh; other
        ' groups sync without it.
        If Group = MPSync.MPSync.ScopeGroup.Appointments Or Group = MPSync.MPSync.ScopeGroup.Sets Then
            RefreshAppointmentBook = True
        End If

        _mPSync.SyncGroup(Group)

    End Sub

    Private Sub barbtnitmActivateLicense_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmActivateLicense.ItemClick
        ' A Tag of "Release" starts the license tool with the "release" argument; any other Tag
        ' starts it with no arguments. Tag must not be Nothing.
        If e.Item.Tag.ToString = "Release" Then
            Process.Start(Application.StartupPath & "\caltebexmanager.exe", "release")
        Else
            Process.Start(Application.StartupPath & "\caltebexmanager.exe")
        End If

    End Sub

    Private Sub RemoteSupportHyperlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteSupportHyperlink.OpenLink
        RemoteSupportLoad()
    End Sub

    Private Sub barbtnitmTestForm_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmTestForm.ItemClick
        DevExpress.XtraReports.UI.XtraReportExtensions.ShowPreview(New ClientManagementReport)
    End Sub

    Private Sub barbtnitmSetupWizard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSetupWizard.ItemClick
        ' Shown non-modal and kept above other windows.
        Dim frm As New GettingStarted()
        frm.TopMost = True
        frm.Show()
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Hosted installs close without a prompt or backup. Otherwise DoNotPromptOnShutdown also
        ' skips the dialog. On the dialog path, OKToClose is not set here, so closing continues
        ' only if it is already True.
        If My.Settings.MPLiveHosted = False Then
            If My.MyApplication.MPS.DoNotPromptOnShutdown Then
                OKToClose = True
            Else
                Dim shutdownForm As New Shutdown
                shutdownForm.StartPosition = FormStartPosition.CenterParent
                shutdownForm.ShowDialog()

                ' Cancel aborts the close before anything is stopped or saved.
                If (shutdownForm.DialogResult = Windows.Forms.DialogResult.Cancel) Then
                    e.Cancel = True
                    Exit Sub
                End If

                If shutdownForm.chkDoNotPromptOnShutdown.EditValue.Equals(True) Then
                    My.MyApplication.MPS.DoNotPromptOnShutdown = True
                End If

                ' Yes runs the backup, including documents if the dialog asked for them, and may
                ' flag the PC for power-off after the form closes.
                If shutdownForm.DialogResult = Windows.Forms.DialogResult.Yes Then
                    If shutdownForm.ShutdownPC Then
                        ShutDownOnClose = True
                    End If

                    CloseApplication(True, shutdownForm.BackupDocs)
                End If
            End If
        Else
            OKToClose = True

        End If

        If OKToClose = False Then
            e.Cancel = True
            Exit Sub
        End If

        ''Since improving the resilience of the software during sql unavailability or unreachablility
        ''we now need to stop the Notification timer
        If Not IsNothing(NotificationTimer) Then
            NotificationTimer.Stop()
        End If

        ''Will kill the sms worker so it is not left hanging
        If Not (smsbgworker Is Nothing) AndAlso Not (smsbgworker.IsBusy = False) Then
            smsbgworker.CancelAsync()
        End If

        ''Will kill the mbs worker so it is not left hanging
        If Not (mbsbgworker Is Nothing) AndAlso Not (mbsbgworker.IsBusy = False) Then
            mbsbgworker.CancelAsync()
        End If

        ' Sync is stopped before the MRU lists, tab and skin are persisted.
        StopSync()

        SaveMostRecentList(arMRUClientList, Path.Combine(_userDir, mrClientsFileName))
        SaveMostRecentList(arMRUTransactionList, Path.Combine(_userDir, mrTransactionsFileName))

        ' Persist selected tab
        My.Computer.Registry.CurrentUser.SetValue(regKeyMainClientTab, tbpClientNav.SelectedTabPage.Name)

        If Not IsNothing(notifyiconUpdate) Then
            notifyiconUpdate.Visible = False
            notifyiconUpdate = Nothing

        End If

        'save active skin
        My.MyApplication.MPS.Skin = UserLookAndFeel.Default.ActiveSkinName
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If ShutDownOnClose Then
            ' Runs after the form has closed so the PC powers off only once closing has actually
            ' completed.
            WindowsController.ExitWindows(RestartOptions.PowerOff, False)
        End If
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnRefreshSMSBalance.ButtonClick
        ' The refresh button next to the SMS balance re-runs the balance check.
        CheckSMSBalance()
    End Sub

#End Region

End Class
End Namespace
