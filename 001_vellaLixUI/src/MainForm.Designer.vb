Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.colCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colApptDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.baritmFile = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnitmNewClient = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmNewAppointment = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmRemindersSmall = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmExitSmall = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmSystem = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnmnuOptions = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmMaintenance = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmMergeClientRecords = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmSyncFiles = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmRecreateAppointments = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmLetters = New DevExpress.XtraBars.BarSubItem()
        Me.baritmLetterEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmReports = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnitmTransactionSummary = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmPaymentDetails = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientBirthdays = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientExport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmFullClientExport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmReferralReport = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmWindows = New DevExpress.XtraBars.BarSubItem()
        Me.MDIForms = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.baritmHelp = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnitmHelpSmall = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmSendScreenshot = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmSetupWizard = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmOnlineHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmActivateLicense = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmTestForm = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnItmResetTransactions = New DevExpress.XtraBars.BarButtonItem()
        Me.baredtitmSuggestions = New DevExpress.XtraBars.BarEditItem()
        Me.SuggestionsHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.baredtitmRemoteSupport = New DevExpress.XtraBars.BarEditItem()
        Me.RemoteSupportHyperlink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.barbtnitmFindClient = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmAppointments = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmClients = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmLetters = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmReminders = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmInvoices = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmReports = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmSync = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmOptions = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmDataMaintenance = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnitmHelp = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barbtnExitApp = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.statBarLeft = New DevExpress.XtraBars.BarStaticItem()
        Me.baritmLocation = New DevExpress.XtraBars.BarEditItem()
        Me.LocationLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SMSBalance = New DevExpress.XtraBars.BarEditItem()
        Me.btnRefreshSMSBalance = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.barbtnitmSyncDBNow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barbtnitmExit = New DevExpress.XtraBars.BarButtonItem()
        Me.statusBarRight = New DevExpress.XtraBars.BarStaticItem()
        Me.barbtnUsers = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmView = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnWeekCal = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnMonthCal = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmToday = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmDay = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmWorkWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmWeek = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmMonth = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnitmMenuNewAppointment = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmMenuNewPatient = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmTemplates = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmTemplateEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.baritmSyncEverything = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.tbpClientNav = New DevExpress.XtraTab.XtraTabControl()
        Me.tbpClientMRU = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlMRUClients = New DevExpress.XtraEditors.PanelControl()
        Me.tbpPrevAppt = New DevExpress.XtraTab.XtraTabPage()
        Me.grdClientAppt = New DevExpress.XtraGrid.GridControl()
        Me.gvClientAppts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.pmAppMain = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.imageCollectionPins = New DevExpress.Utils.ImageCollection(Me.components)
        Me.barbtnitmApptNotInvoiced = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmApptSummary = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientDocument = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientPhoneCall = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmItemSalesReport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitemDraftInvoices = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmOutstandingBalance = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmOutstandingInvoices = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmClientStats = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmNewClientWindow = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnItmClientAnalysis = New DevExpress.XtraBars.BarButtonItem()
        Me.baredtitmCheckForUpdates = New DevExpress.XtraBars.BarEditItem()
        Me.CheckForUpdatesHyperlink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.statBarNetworkMode = New DevExpress.XtraBars.BarEditItem()
        Me.txtNetworkMode = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.statBarLastUpdate1 = New DevExpress.XtraBars.BarEditItem()
        Me.txtLastUpdate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.baredtitmGettingStarted = New DevExpress.XtraBars.BarEditItem()
        Me.GettingStartedHyperLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.barbtnitemClientImport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmGettingStarted = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmPermissions = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinRibbonGalleryBarItem1 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.barBtnItmAuditLog = New DevExpress.XtraBars.BarButtonItem()
        Me.SystemRibbonPageCategory = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.pgeSystem = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgegrpOptions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeSkins = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpDataMaintenance = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeSync = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpPermissions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpAuditLog = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeExit = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeHelp = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgegrpHelp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeAppointments = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgegrpAppointments = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpClients = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpSyncAppt = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpExitAppt = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeClients = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgeGroupImportLinkDocs = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpAddClientWindow = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeSyncClient = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpExitClient = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeReports = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgegrpFinancial = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpClientReports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgegrpReferrals = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeSyncReports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeLetters = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeSyncLetters = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pgeInvoices = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.pgeSyncInv = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.navBarGroupControlContainerInvoices = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.pnlMRUTransactions = New DevExpress.XtraEditors.PanelControl()
        Me.lblRecentTransactions = New DevExpress.XtraEditors.LabelControl()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.navbargrpReportsControlContainer = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.treelistReports = New DevExpress.XtraTreeList.TreeList()
        Me.treelistcolReports = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treelistcolReportInfo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.sharedImageColl16 = New DevExpress.Utils.SharedImageCollection(Me.components)
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.treelistDataMaintenance = New DevExpress.XtraTreeList.TreeList()
        Me.treelistcolMaintenanceItemID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treelistcolImageIndex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treelistcolMaintenance = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.treelistcolMaintenanceItem = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.treelistLetters = New DevExpress.XtraTreeList.TreeList()
        Me.treelistcolLetters = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.AppointmentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.NavBarControlMain = New DevExpress.XtraNavBar.NavBarControl()
        Me.navgrpReports = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpAppointments = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpClients = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpLetters = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpInvoices = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpDataMaintenance = New DevExpress.XtraNavBar.NavBarGroup()
        Me.navgrpReminders = New DevExpress.XtraNavBar.NavBarGroup()
        Me.SharedDict = New DevExpress.XtraSpellChecker.SharedDictionaryStorage(Me.components)
        Me.mpPersistentRepository = New DevExpress.XtraEditors.Repository.PersistentRepository(Me.components)
        Me.ddLocationsAll = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddLocationsActive = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddUsersAll = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddUsersActive = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddConsulationPermissions = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddHistoryPermissions = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddDocumentPermissions = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.SuggestionsHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemoteSupportHyperlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefreshSMSBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.tbpClientNav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpClientNav.SuspendLayout()
        Me.tbpClientMRU.SuspendLayout()
        CType(Me.pnlMRUClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpPrevAppt.SuspendLayout()
        CType(Me.grdClientAppt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClientAppts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmAppMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollectionPins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckForUpdatesHyperlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetworkMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GettingStartedHyperLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navBarGroupControlContainerInvoices.SuspendLayout()
        CType(Me.pnlMRUTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.navbargrpReportsControlContainer.SuspendLayout()
        CType(Me.treelistReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sharedImageColl16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sharedImageColl16.ImageSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.treelistDataMaintenance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.treelistLetters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControlMain.SuspendLayout()
        CType(Me.ddLocationsAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddLocationsActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUsersAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddUsersActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddConsulationPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddHistoryPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddDocumentPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colCancelled
        '
        Me.colCancelled.Caption = "Cancelled"
        Me.colCancelled.FieldName = "AppointmentCancelled"
        Me.colCancelled.Name = "colCancelled"
        '
        'colApptDate
        '
        Me.colApptDate.Caption = "Appointment Date"
        Me.colApptDate.DisplayFormat.FormatString = "d"
        Me.colApptDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colApptDate.FieldName = "AppointmentStartTime"
        Me.colApptDate.Name = "colApptDate"
        Me.colApptDate.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colApptDate.Visible = True
        Me.colApptDate.VisibleIndex = 0
        '
        'baritmFile
        '
        Me.baritmFile.Caption = "&File"
        Me.baritmFile.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmFile.Id = 63
        Me.baritmFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmNewClient), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmNewAppointment), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmRemindersSmall), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmExitSmall, True)})
        Me.baritmFile.MergeType = DevExpress.XtraBars.BarMenuMerge.MergeItems
        Me.baritmFile.Name = "baritmFile"
        '
        'barbtnitmNewClient
        '
        Me.barbtnitmNewClient.Caption = "New Client"
        Me.barbtnitmNewClient.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmNewClient.Id = 70
        Me.barbtnitmNewClient.ImageOptions.Image = My.Resources.Resources.administrator_add_16
        Me.barbtnitmNewClient.ImageOptions.LargeImage = My.Resources.Resources.administrator_add_32
        Me.barbtnitmNewClient.Name = "barbtnitmNewClient"
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.administrator_add_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.administrator_add_16
        ToolTipTitleItem1.Text = "New Client"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Add a new Client to the system."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.barbtnitmNewClient.SuperTip = SuperToolTip1
        '
        'barbtnitmNewAppointment
        '
        Me.barbtnitmNewAppointment.Caption = "New Appointment"
        Me.barbtnitmNewAppointment.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmNewAppointment.Id = 71
        Me.barbtnitmNewAppointment.ImageOptions.Image = My.Resources.Resources.calendar_month_add_16
        Me.barbtnitmNewAppointment.ImageOptions.LargeImage = My.Resources.Resources.calendar_month_add_32
        Me.barbtnitmNewAppointment.Name = "barbtnitmNewAppointment"
        Me.barbtnitmNewAppointment.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) _
            Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.calendar_month_add_16
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.calendar_month_add_16
        ToolTipTitleItem2.Text = "New Appointment"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Create a New Appointment"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barbtnitmNewAppointment.SuperTip = SuperToolTip2
        '
        'barbtnitmRemindersSmall
        '
        Me.barbtnitmRemindersSmall.Caption = "Reminders"
        Me.barbtnitmRemindersSmall.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmRemindersSmall.Id = 72
        Me.barbtnitmRemindersSmall.ImageOptions.Image = My.Resources.Resources.time_frame_16
        Me.barbtnitmRemindersSmall.Name = "barbtnitmRemindersSmall"
        Me.barbtnitmRemindersSmall.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) _
            Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'barbtnitmExitSmall
        '
        Me.barbtnitmExitSmall.Caption = "E&xit"
        Me.barbtnitmExitSmall.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmExitSmall.Id = 64
        Me.barbtnitmExitSmall.ImageOptions.Image = My.Resources.Resources.door_close_16
        Me.barbtnitmExitSmall.Name = "barbtnitmExitSmall"
        '
        'baritmSystem
        '
        Me.baritmSystem.Caption = "&System"
        Me.baritmSystem.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmSystem.Id = 7
        Me.baritmSystem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnmnuOptions), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmMaintenance), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmMergeClientRecords), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmSyncFiles), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmRecreateAppointments)})
        Me.baritmSystem.Name = "baritmSystem"
        '
        'barbtnmnuOptions
        '
        Me.barbtnmnuOptions.Caption = "Options..."
        Me.barbtnmnuOptions.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnmnuOptions.Id = 17
        Me.barbtnmnuOptions.ImageOptions.Image = My.Resources.Resources.gear_16
        Me.barbtnmnuOptions.Name = "barbtnmnuOptions"
        '
        'barbtnitmMaintenance
        '
        Me.barbtnitmMaintenance.Caption = "Maintenance..."
        Me.barbtnitmMaintenance.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmMaintenance.Id = 53
        Me.barbtnitmMaintenance.ImageOptions.Image = My.Resources.Resources.ftp_site_config_16
        Me.barbtnitmMaintenance.Name = "barbtnitmMaintenance"
        '
        'barbtnitmMergeClientRecords
        '
        Me.barbtnitmMergeClientRecords.Caption = "Merge Client Records..."
        Me.barbtnitmMergeClientRecords.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmMergeClientRecords.Id = 89
        Me.barbtnitmMergeClientRecords.ImageOptions.Image = My.Resources.Resources.conciliation_16
        Me.barbtnitmMergeClientRecords.Name = "barbtnitmMergeClientRecords"
        '
        'barbtnitmSyncFiles
        '
        Me.barbtnitmSyncFiles.Caption = "Sync Network Docs"
        Me.barbtnitmSyncFiles.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmSyncFiles.Hint = "Synchronises your computer with the Network Document store"
        Me.barbtnitmSyncFiles.Id = 100
        Me.barbtnitmSyncFiles.ImageOptions.Image = My.Resources.Resources.socket_refresh_16
        Me.barbtnitmSyncFiles.Name = "barbtnitmSyncFiles"
        '
        'barbtnitmRecreateAppointments
        '
        Me.barbtnitmRecreateAppointments.Caption = "Recreate Appointment list"
        Me.barbtnitmRecreateAppointments.Id = 106
        Me.barbtnitmRecreateAppointments.ImageOptions.Image = My.Resources.Resources.calendar_reload_16
        Me.barbtnitmRecreateAppointments.Name = "barbtnitmRecreateAppointments"
        '
        'baritmLetters
        '
        Me.baritmLetters.Caption = "&Letters"
        Me.baritmLetters.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmLetters.Id = 76
        Me.baritmLetters.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.baritmLetterEditor)})
        Me.baritmLetters.Name = "baritmLetters"
        '
        'baritmLetterEditor
        '
        Me.baritmLetterEditor.Caption = "Letter Editor"
        Me.baritmLetterEditor.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmLetterEditor.Id = 77
        Me.baritmLetterEditor.ImageOptions.Image = My.Resources.Resources.document_write_16
        Me.baritmLetterEditor.Name = "baritmLetterEditor"
        '
        'baritmReports
        '
        Me.baritmReports.Caption = "&Reports"
        Me.baritmReports.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmReports.Id = 62
        Me.baritmReports.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmTransactionSummary), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmPaymentDetails), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmClientBirthdays), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmClientExport), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmFullClientExport), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmReferralReport)})
        Me.baritmReports.Name = "baritmReports"
        '
        'barbtnitmTransactionSummary
        '
        Me.barbtnitmTransactionSummary.Caption = "Transaction Summary"
        Me.barbtnitmTransactionSummary.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmTransactionSummary.Id = 69
        Me.barbtnitmTransactionSummary.ImageOptions.Image = My.Resources.Resources.taxes_add_16
        Me.barbtnitmTransactionSummary.ImageOptions.LargeImage = My.Resources.Resources.taxes_add_32
        Me.barbtnitmTransactionSummary.Name = "barbtnitmTransactionSummary"
        ToolTipTitleItem3.Appearance.Image = My.Resources.Resources.taxes_add_16
        ToolTipTitleItem3.Appearance.Options.UseImage = True
        ToolTipTitleItem3.Image = My.Resources.Resources.taxes_add_16
        ToolTipTitleItem3.Text = "Transaction Summary"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "View and print all Invoices and Payments for any given period. View based on Prac" & _
    "titioner, Payment Method, Consultation Type or any combination of fields provid" & _
    "ed."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.barbtnitmTransactionSummary.SuperTip = SuperToolTip3
        '
        'barbtnitmPaymentDetails
        '
        Me.barbtnitmPaymentDetails.Caption = "Banking"
        Me.barbtnitmPaymentDetails.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmPaymentDetails.Id = 73
        Me.barbtnitmPaymentDetails.ImageOptions.Image = My.Resources.Resources.deposit_16
        Me.barbtnitmPaymentDetails.ImageOptions.LargeImage = My.Resources.Resources.deposit_32
        Me.barbtnitmPaymentDetails.Name = "barbtnitmPaymentDetails"
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.deposit_16
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.deposit_16
        ToolTipTitleItem4.Text = "Banking Report"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Flag Payments as 'Banked'."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.barbtnitmPaymentDetails.SuperTip = SuperToolTip4
        '
        'barbtnitmClientBirthdays
        '
        Me.barbtnitmClientBirthdays.Caption = "Birthdays"
        Me.barbtnitmClientBirthdays.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmClientBirthdays.Id = 60
        Me.barbtnitmClientBirthdays.ImageOptions.Image = My.Resources.Resources.clients_fav_16
        Me.barbtnitmClientBirthdays.ImageOptions.LargeImage = My.Resources.Resources.clients_fav_32
        Me.barbtnitmClientBirthdays.Name = "barbtnitmClientBirthdays"
        '
        'barbtnitmClientExport
        '
        Me.barbtnitmClientExport.Caption = "Contact Details Export"
        Me.barbtnitmClientExport.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmClientExport.Id = 61
        Me.barbtnitmClientExport.ImageOptions.Image = My.Resources.Resources.clients_down_16
        Me.barbtnitmClientExport.ImageOptions.LargeImage = My.Resources.Resources.clients_down_32
        Me.barbtnitmClientExport.Name = "barbtnitmClientExport"
        '
        'barbtnitmFullClientExport
        '
        Me.barbtnitmFullClientExport.Caption = "Full Client List"
        Me.barbtnitmFullClientExport.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmFullClientExport.Id = 88
        Me.barbtnitmFullClientExport.ImageOptions.Image = My.Resources.Resources.clients_16
        Me.barbtnitmFullClientExport.ImageOptions.LargeImage = My.Resources.Resources.clients_32
        Me.barbtnitmFullClientExport.Name = "barbtnitmFullClientExport"
        '
        'barbtnitmReferralReport
        '
        Me.barbtnitmReferralReport.Caption = "Referral Report"
        Me.barbtnitmReferralReport.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmReferralReport.Id = 97
        Me.barbtnitmReferralReport.ImageOptions.Image = My.Resources.Resources.execute_info_16
        Me.barbtnitmReferralReport.ImageOptions.LargeImage = My.Resources.Resources.execute_info_32
        Me.barbtnitmReferralReport.Name = "barbtnitmReferralReport"
        '
        'baritmWindows
        '
        Me.baritmWindows.Caption = "&Window"
        Me.baritmWindows.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmWindows.Id = 9
        Me.baritmWindows.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MDIForms)})
        Me.baritmWindows.Name = "baritmWindows"
        '
        'MDIForms
        '
        Me.MDIForms.Caption = "baritmMDIForms"
        Me.MDIForms.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.MDIForms.Id = 10
        Me.MDIForms.Name = "MDIForms"
        '
        'baritmHelp
        '
        Me.baritmHelp.Caption = "&Help"
        Me.baritmHelp.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baritmHelp.Id = 12
        Me.baritmHelp.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmHelpSmall, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.barbtnitmSendScreenshot, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.barbtnitmSetupWizard, False), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmOnlineHelp), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmActivateLicense), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnitmAbout, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.barbtnitmTestForm, False), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnItmResetTransactions)})
        Me.baritmHelp.Name = "baritmHelp"
        Me.baritmHelp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barbtnitmHelpSmall
        '
        Me.barbtnitmHelpSmall.Caption = "Help"
        Me.barbtnitmHelpSmall.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmHelpSmall.Id = 16
        Me.barbtnitmHelpSmall.ImageOptions.Image = My.Resources.Resources.help_16
        Me.barbtnitmHelpSmall.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.barbtnitmHelpSmall.Name = "barbtnitmHelpSmall"
        '
        'barbtnitmSendScreenshot
        '
        Me.barbtnitmSendScreenshot.Caption = "Send Screenshot"
        Me.barbtnitmSendScreenshot.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmSendScreenshot.Id = 13
        Me.barbtnitmSendScreenshot.Name = "barbtnitmSendScreenshot"
        Me.barbtnitmSendScreenshot.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'barbtnitmSetupWizard
        '
        Me.barbtnitmSetupWizard.Caption = "Run Setup Wizard"
        Me.barbtnitmSetupWizard.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmSetupWizard.Id = 74
        Me.barbtnitmSetupWizard.Name = "barbtnitmSetupWizard"
        '
        'barbtnitmOnlineHelp
        '
        Me.barbtnitmOnlineHelp.Caption = "Jallevio Allied Remote Support"
        Me.barbtnitmOnlineHelp.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmOnlineHelp.Id = 14
        Me.barbtnitmOnlineHelp.ImageOptions.Image = My.Resources.Resources.SupportIcon
        Me.barbtnitmOnlineHelp.Name = "barbtnitmOnlineHelp"
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Text = "Jallevio Allied Remote Support Client"
        ToolTipItem5.LeftIndent = 6
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.barbtnitmOnlineHelp.SuperTip = SuperToolTip5
        '
        'barbtnitmActivateLicense
        '
        Me.barbtnitmActivateLicense.Caption = "Activate License"
        Me.barbtnitmActivateLicense.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmActivateLicense.Id = 103
        Me.barbtnitmActivateLicense.ImageOptions.Image = My.Resources.Resources.help_16
        Me.barbtnitmActivateLicense.Name = "barbtnitmActivateLicense"
        '
        'barbtnitmAbout
        '
        Me.barbtnitmAbout.Caption = "About"
        Me.barbtnitmAbout.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmAbout.Id = 15
        Me.barbtnitmAbout.ImageOptions.Image = My.Resources.Resources.info_16
        Me.barbtnitmAbout.Name = "barbtnitmAbout"
        '
        'barbtnitmTestForm
        '
        Me.barbtnitmTestForm.Caption = "Test Error Handler"
        Me.barbtnitmTestForm.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmTestForm.Id = 59
        Me.barbtnitmTestForm.Name = "barbtnitmTestForm"
        '
        'barbtnItmResetTransactions
        '
        Me.barbtnItmResetTransactions.Caption = "Reset Transactions"
        Me.barbtnItmResetTransactions.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnItmResetTransactions.Id = 95
        Me.barbtnItmResetTransactions.Name = "barbtnItmResetTransactions"
        '
        'baredtitmSuggestions
        '
        Me.baredtitmSuggestions.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.baredtitmSuggestions.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.baredtitmSuggestions.Edit = Me.SuggestionsHyperLinkEdit1
        Me.baredtitmSuggestions.EditWidth = 120
        Me.baredtitmSuggestions.Id = 103
        Me.baredtitmSuggestions.Name = "baredtitmSuggestions"
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.star_16
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.star_16
        ToolTipTitleItem6.Text = "Suggestions on how to improve Jallevio Allied?"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Clicking this link will take you to our website Forum where you can discuss propo" & _
    "sed features or add one of your own."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.baredtitmSuggestions.SuperTip = SuperToolTip6
        Me.baredtitmSuggestions.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SuggestionsHyperLinkEdit1
        '
        Me.SuggestionsHyperLinkEdit1.AutoHeight = False
        Me.SuggestionsHyperLinkEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SuggestionsHyperLinkEdit1.Caption = "Suggestions"
        Me.SuggestionsHyperLinkEdit1.Image = My.Resources.Resources.star_16
        Me.SuggestionsHyperLinkEdit1.Name = "SuggestionsHyperLinkEdit1"
        Me.SuggestionsHyperLinkEdit1.NullText = "Suggestions?"
        Me.SuggestionsHyperLinkEdit1.SingleClick = True
        '
        'baredtitmRemoteSupport
        '
        Me.baredtitmRemoteSupport.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.baredtitmRemoteSupport.Edit = Me.RemoteSupportHyperlink
        Me.baredtitmRemoteSupport.EditWidth = 120
        Me.baredtitmRemoteSupport.Id = 108
        Me.baredtitmRemoteSupport.Name = "baredtitmRemoteSupport"
        Me.baredtitmRemoteSupport.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) _
            Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'RemoteSupportHyperlink
        '
        Me.RemoteSupportHyperlink.AutoHeight = False
        Me.RemoteSupportHyperlink.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RemoteSupportHyperlink.Caption = "Remote Support"
        Me.RemoteSupportHyperlink.Image = My.Resources.Resources.SupportIcon
        Me.RemoteSupportHyperlink.Name = "RemoteSupportHyperlink"
        Me.RemoteSupportHyperlink.NullText = "Remote Support"
        Me.RemoteSupportHyperlink.SingleClick = True
        '
        'barbtnitmFindClient
        '
        Me.barbtnitmFindClient.Caption = "&Find Client"
        Me.barbtnitmFindClient.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmFindClient.Id = 99
        Me.barbtnitmFindClient.ImageOptions.Image = My.Resources.Resources.clients_search_32
        Me.barbtnitmFindClient.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.barbtnitmFindClient.Name = "barbtnitmFindClient"
        ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.clients_search_16
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.Resources.clients_search_16
        ToolTipTitleItem7.Text = "Find Client"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Search for a Client by name. View Appointments, Add Documents, send SMS messages " & _
    "and more."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Shortcut: Ctrl-F"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        Me.barbtnitmFindClient.SuperTip = SuperToolTip7
        '
        'barbtnitmAppointments
        '
        Me.barbtnitmAppointments.Caption = "Appointment Book"
        Me.barbtnitmAppointments.CategoryGuid = New System.Guid("67466de0-bdd8-48c7-bd6b-28545e950ec7")
        Me.barbtnitmAppointments.Description = "Create, alter or delete Appointments."
        Me.barbtnitmAppointments.Id = 33
        Me.barbtnitmAppointments.ImageOptions.Image = My.Resources.Resources.calendar_month_16
        Me.barbtnitmAppointments.ImageOptions.LargeImage = My.Resources.Resources.calendar_month_32
        Me.barbtnitmAppointments.LargeGlyphHot = My.Resources.Resources.calendar_month_32h
        Me.barbtnitmAppointments.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmAppointments.Name = "barbtnitmAppointments"
        ToolTipTitleItem9.Appearance.Image = My.Resources.Resources.calendar_month_16
        ToolTipTitleItem9.Appearance.Options.UseImage = True
        ToolTipTitleItem9.Image = My.Resources.Resources.calendar_month_16
        ToolTipTitleItem9.Text = "Appointment Book"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Open the Appointment Book and bring it to the front."
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.barbtnitmAppointments.SuperTip = SuperToolTip8
        '
        'barbtnitmClients
        '
        Me.barbtnitmClients.Caption = "Client Details"
        Me.barbtnitmClients.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmClients.Description = "Contact Info, Documents, Referrals, Consultation notes and History."
        Me.barbtnitmClients.Id = 34
        Me.barbtnitmClients.ImageOptions.Image = My.Resources.Resources.clients_16
        Me.barbtnitmClients.ImageOptions.LargeImage = My.Resources.Resources.clients_32
        Me.barbtnitmClients.LargeGlyphHot = My.Resources.Resources.clients_32h
        Me.barbtnitmClients.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmClients.Name = "barbtnitmClients"
        ToolTipTitleItem10.Appearance.Image = My.Resources.Resources.clients_16
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.Image = My.Resources.Resources.clients_16
        ToolTipTitleItem10.Text = "Client Details"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Open the Client Details screen to view/edit Contact information, Consultation not" & _
    "es, History, Referrals and more."
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.barbtnitmClients.SuperTip = SuperToolTip9
        '
        'barbtnitmLetters
        '
        Me.barbtnitmLetters.Caption = "New Editor"
        Me.barbtnitmLetters.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmLetters.Description = "Merge Client data into Templates. Create new Templates."
        Me.barbtnitmLetters.Id = 80
        Me.barbtnitmLetters.ImageOptions.Image = My.Resources.Resources.document_write_16
        Me.barbtnitmLetters.ImageOptions.LargeImage = My.Resources.Resources.document_write_32
        Me.barbtnitmLetters.LargeGlyphHot = My.Resources.Resources.document_write_32h
        Me.barbtnitmLetters.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmLetters.Name = "barbtnitmLetters"
        '
        'barbtnitmReminders
        '
        Me.barbtnitmReminders.Caption = "Reminders"
        Me.barbtnitmReminders.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmReminders.Description = "Send SMS and Email Reminders. Check status of sent SMS messages."
        Me.barbtnitmReminders.Id = 51
        Me.barbtnitmReminders.ImageOptions.Image = My.Resources.Resources.time_frame_16
        Me.barbtnitmReminders.ImageOptions.LargeImage = My.Resources.Resources.time_frame_32
        Me.barbtnitmReminders.LargeGlyphHot = My.Resources.Resources.time_frame_32h
        Me.barbtnitmReminders.MinSize = New System.Drawing.Size(60, 0)
        Me.barbtnitmReminders.Name = "barbtnitmReminders"
        Me.barbtnitmReminders.RibbonStyle = CType(((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText) _
            Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        ToolTipTitleItem11.Appearance.Image = My.Resources.Resources.time_frame_16
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.Resources.time_frame_16
        ToolTipTitleItem11.Text = "Email && SMS Reminders"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Send Reminders and view message results for any date."
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.barbtnitmReminders.SuperTip = SuperToolTip10
        '
        'barbtnitmInvoices
        '
        Me.barbtnitmInvoices.Caption = "Invoices"
        Me.barbtnitmInvoices.CategoryGuid = New System.Guid("d109a5e2-fbee-45d6-8135-c02c3785836e")
        Me.barbtnitmInvoices.Description = "Invoicing and Payments."
        Me.barbtnitmInvoices.Id = 102
        Me.barbtnitmInvoices.ImageOptions.LargeImage = My.Resources.Resources.invoice_32
        Me.barbtnitmInvoices.LargeGlyphHot = My.Resources.Resources.invoice_32h
        Me.barbtnitmInvoices.Name = "barbtnitmInvoices"
        '
        'barbtnitmReports
        '
        Me.barbtnitmReports.Caption = "Reports"
        Me.barbtnitmReports.CategoryGuid = New System.Guid("527da597-d3dc-4ce0-b7c9-591b5a3c849f")
        Me.barbtnitmReports.Id = 50
        Me.barbtnitmReports.ImageOptions.Image = My.Resources.Resources.spread_sheet_16
        Me.barbtnitmReports.ImageOptions.LargeImage = My.Resources.Resources.spread_sheet_32
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
End Namespace
