Namespace vellaLix.UI
Partial Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim DailyPrintStyle6 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle()
        Dim WeeklyPrintStyle6 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle()
        Dim MonthlyPrintStyle6 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle()
        Dim TriFoldPrintStyle6 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle()
        Dim CalendarDetailsPrintStyle6 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle()
        Dim MemoPrintStyle6 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentBookView))
        Me.colUserAcknowledged = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsPublic = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOnlineBookingStatusID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.lueOnlineBookingStatusID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.layoutViewField_colOnlineBookingStatusID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.schAppointments = New vellaLix.MPPresenter.MPSchedulerControl()
        Me.RibbonControl2 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.barbtnitmFreeTime = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmShowCancelled = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmiCalExport = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenScheduleItem1 = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
        Me.SaveScheduleItem1 = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
        Me.PrintItem1 = New DevExpress.XtraScheduler.UI.PrintItem()
        Me.NewAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
        Me.NewRecurringAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem()
        Me.NavigateViewBackwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
        Me.NavigateViewForwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
        Me.GotoTodayItem1 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.ViewZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
        Me.ViewZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
        Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.GroupByDateItem1 = New DevExpress.XtraScheduler.UI.GroupByDateItem()
        Me.GroupByResourceItem1 = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
        Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.ChangeScaleWidthItem1 = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.EditAppointmentQueryItem1 = New DevExpress.XtraScheduler.UI.EditAppointmentQueryItem()
        Me.EditOccurrenceUICommandItem1 = New DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem()
        Me.EditSeriesUICommandItem1 = New DevExpress.XtraScheduler.UI.EditSeriesUICommandItem()
        Me.DeleteAppointmentsItem1 = New DevExpress.XtraScheduler.UI.DeleteAppointmentsItem()
        Me.DeleteOccurrenceItem1 = New DevExpress.XtraScheduler.UI.DeleteOccurrenceItem()
        Me.DeleteSeriesItem1 = New DevExpress.XtraScheduler.UI.DeleteSeriesItem()
        Me.SplitAppointmentItem1 = New DevExpress.XtraScheduler.UI.SplitAppointmentItem()
        Me.ChangeAppointmentStatusItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem()
        Me.ChangeAppointmentLabelItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem()
        Me.ToggleRecurrenceItem1 = New DevExpress.XtraScheduler.UI.ToggleRecurrenceItem()
        Me.ChangeAppointmentReminderItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem()
        Me.RepositoryItemDuration1 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.barbtnitmPageSetup = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grpAppointments = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.barbtnitmPractitionerAvailability = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmOutlookExport = New DevExpress.XtraBars.BarButtonItem()
        Me.ArrangeRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.ArrangeRibbonPageGroup()
        Me.NavigatorRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.NavigatorRibbonPageGroup()
        Me.grpRefresh = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.barbtnitmSyncAppts = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.PrintRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.PrintRibbonPageGroup()
        Me.GroupByRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.GroupByRibbonPageGroup()
        Me.TimeScaleRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.TimeScaleRibbonPageGroup()
        Me.LayoutRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.LayoutRibbonPageGroup()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LabelsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.barchkPractitioner = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkDate = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkLimitedHours = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkAllHours = New DevExpress.XtraBars.BarCheckItem()
        Me.grdWaitList = New DevExpress.XtraGrid.GridControl()
        Me.xpCollWaitingList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.gvWaitList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDayOfWeek = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddDayOfWeek = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colTimeOfDay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddTimeOfDay = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colDateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWaitingListNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddWaitingListNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.colLocationIDs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddLocations = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colPractitionerIDs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPractitioners = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colPractitionerID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPractitionerID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colCreateAppointment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCreateAppointment = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colRemoveClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnRemoveClient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPhone = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ddCreateAppointmentDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnRemoveClientDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddPhoneDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddClientDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.mnuExit = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmWorkHours = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnitmGetAppointmentView = New DevExpress.XtraBars.BarButtonItem()
        Me.ResourcesCheckedListBoxControl1 = New DevExpress.XtraScheduler.UI.ResourcesCheckedListBoxControl()
        Me.chkShowAvailableOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.grdNotepad = New DevExpress.XtraGrid.GridControl()
        Me.NotesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvNotepad = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNoteGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNoteText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddNoteDetails = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colNoteCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNoteDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSendAsPopup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserAcknowledgedTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.btnNewNote = New DevExpress.XtraEditors.SimpleButton()
        Me.AvailableHoursSchedulerStorage = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.dockPanelQuickView = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.grdAppointmentsQuickview = New DevExpress.XtraGrid.GridControl()
        Me.gvAppointmentsQuickview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAppointmentStartTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddStartTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colClientFirstLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddClientNameLink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dockPanelWaitingList = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dockPanelWaitingList_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.chkShowFilterRow = New DevExpress.XtraEditors.CheckEdit()
        Me.btnPrintWaitingList = New DevExpress.XtraEditors.SimpleButton()
        Me.dockPanelTasks = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer2 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdClientTasks = New DevExpress.XtraGrid.GridControl()
        Me.PersistentRepository1 = New DevExpress.XtraEditors.Repository.PersistentRepository(Me.components)
        Me.repobtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.repobtnOpen = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.repoLUClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoLUUser = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoCCBEUsers = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.repoDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvClientTasks = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserIDs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdMyTasks = New DevExpress.XtraGrid.GridControl()
        Me.gvMyTasks = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMyTaskGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyDateDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyUsers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMyMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnTaskNew = New DevExpress.XtraEditors.SimpleButton()
        Me.dockPanelPractitioners = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.dockPanelNotes = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dockPanelNotes_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.dockPanelIncomingMessages = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer3 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdIncomingSMS = New DevExpress.XtraGrid.GridControl()
        Me.mnuIncomingSMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarkAsCompletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvIncomingSMS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskGUIDS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessageS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.colProcessed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCompleted = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdOnlineBookings = New DevExpress.XtraGrid.GridControl()
        Me.gvOnlineBookings = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.colOnlineBookingID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colOnlineBookingID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colAppointmentGUID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colAppointmentGUID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colAppointmentTime = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.layoutViewField_colAppointmentTime = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colAppointmentEndTime = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colAppointmentEndTime = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colLocationID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colLocationID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colPractitionerID1 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colPractitionerID1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colDescription = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colDescription = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colHash = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colHash = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colProcess = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.btnProcess = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.layoutViewField_colProcess = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdSecureMessages = New DevExpress.XtraGrid.GridControl()
        Me.gvSecureMessages = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colFilePath = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOpenFile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOpenSecureMessage = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colArchive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repobtnArchive = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.schLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.schedulerLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PracBtnGrp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SchedulerBarController1 = New DevExpress.XtraScheduler.UI.SchedulerBarController()
        Me.ImagesRedNumeric = New DevExpress.Utils.ImageCollection(Me.components)
        DirectCast(Me.lueOnlineBookingStatusID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colOnlineBookingStatusID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.schAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RibbonControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LabelsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.grdWaitList, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.xpCollWaitingList, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvWaitList, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddDayOfWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddTimeOfDay, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddWaitingListNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddPractitioners, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddPractitionerID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddCreateAppointment, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.btnRemoveClient, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddCreateAppointmentDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.btnRemoveClientDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddPhoneDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddClientDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ResourcesCheckedListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.chkShowAvailableOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.grdNotepad, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.NotesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvNotepad, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddNoteDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.AvailableHoursSchedulerStorage, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerRight.SuspendLayout()
        Me.dockPanelQuickView.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        DirectCast(Me.grdAppointmentsQuickview, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvAppointmentsQuickview, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ddClientNameLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockPanelWaitingList.SuspendLayout()
        Me.dockPanelWaitingList_Container.SuspendLayout()
        DirectCast(Me.chkShowFilterRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockPanelTasks.SuspendLayout()
        Me.ControlContainer2.SuspendLayout()
        DirectCast(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        DirectCast(Me.grdClientTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repobtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repobtnOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repoLUClient, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repoLUUser, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repoCCBEUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repoDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvClientTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.grdMyTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvMyTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dockPanelPractitioners.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        Me.dockPanelNotes.SuspendLayout()
        Me.dockPanelNotes_Container.SuspendLayout()
        Me.dockPanelIncomingMessages.SuspendLayout()
        Me.ControlContainer3.SuspendLayout()
        DirectCast(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        DirectCast(Me.grdIncomingSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuIncomingSMS.SuspendLayout()
        DirectCast(Me.gvIncomingSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.btnCompleted, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        DirectCast(Me.grdOnlineBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvOnlineBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colOnlineBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colAppointmentGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colAppointmentTime, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colAppointmentEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colLocationID, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colPractitionerID1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colHash, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.btnProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.layoutViewField_colProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.grdSecureMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.gvSecureMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.btnOpenSecureMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.repobtnArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.schLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.schLayoutControl.SuspendLayout()
        DirectCast(Me.schedulerLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PracBtnGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ImagesRedNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colUserAcknowledged
        '
        Me.colUserAcknowledged.FieldName = "UserAcknowledged"
        Me.colUserAcknowledged.Name = "colUserAcknowledged"
        '
        'colIsPublic
        '
        Me.colIsPublic.Caption = "Public"
        Me.colIsPublic.FieldName = "IsPublic"
        Me.colIsPublic.Name = "colIsPublic"
        Me.colIsPublic.Width = 50
        '
        'colOnlineBookingStatusID
        '
        Me.colOnlineBookingStatusID.ColumnEdit = Me.lueOnlineBookingStatusID
        Me.colOnlineBookingStatusID.FieldName = "OnlineBookingStatusID"
        Me.colOnlineBookingStatusID.LayoutViewField = Me.layoutViewField_colOnlineBookingStatusID
        Me.colOnlineBookingStatusID.Name = "colOnlineBookingStatusID"
        Me.colOnlineBookingStatusID.OptionsColumn.AllowEdit = False
        '
        'lueOnlineBookingStatusID
        '
        Me.lueOnlineBookingStatusID.AutoHeight = False
        Me.lueOnlineBookingStatusID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject16, "", Nothing, Nothing, True)})
        Me.lueOnlineBookingStatusID.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Key", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", 40, "Name2")})
        Me.lueOnlineBookingStatusID.Name = "lueOnlineBookingStatusID"
        Me.lueOnlineBookingStatusID.NullText = ""
        Me.lueOnlineBookingStatusID.ShowFooter = False
        Me.lueOnlineBookingStatusID.ShowHeader = False
        Me.lueOnlineBookingStatusID.ShowLines = False
        '
        'layoutViewField_colOnlineBookingStatusID
        '
        Me.layoutViewField_colOnlineBookingStatusID.EditorPreferredWidth = 173
        Me.layoutViewField_colOnlineBookingStatusID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_colOnlineBookingStatusID.MaxSize = New System.Drawing.Size(31, 24)
        Me.layoutViewField_colOnlineBookingStatusID.MinSize = New System.Drawing.Size(31, 24)
        Me.layoutViewField_colOnlineBookingStatusID.Name = "layoutViewField_colOnlineBookingStatusID"
        Me.layoutViewField_colOnlineBookingStatusID.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colOnlineBookingStatusID.Size = New System.Drawing.Size(177, 24)
        Me.layoutViewField_colOnlineBookingStatusID.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_colOnlineBookingStatusID.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.layoutViewField_colOnlineBookingStatusID.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_colOnlineBookingStatusID.TextVisible = False
        '
        'SchedulerStorage1
        '
        Me.SchedulerStorage1.Appointments.Mappings.AllDay = "AllDay"
        Me.SchedulerStorage1.Appointments.Mappings.End = "AppointmentEndTime"
        Me.SchedulerStorage1.Appointments.Mappings.Label = "LabelID"
        Me.SchedulerStorage1.Appointments.Mappings.Location = "ConsultationType"
        Me.SchedulerStorage1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SchedulerStorage1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SchedulerStorage1.Appointments.Mappings.ResourceId = "PractitionerID"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "AppointmentStartTime"
        Me.SchedulerStorage1.Appointments.Mappings.Status = "StatusID"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "Subject"
        Me.SchedulerStorage1.Appointments.Mappings.Type = "TypeID"
        Me.SchedulerStorage1.EnableSmartFetch = False
        Me.SchedulerStorage1.ReminderDstBehaviorType = DevExpress.XtraScheduler.DstBehaviorType.AlwaysAdjust
        Me.SchedulerStorage1.RemindersCheckInterval = 10000
        Me.SchedulerStorage1.Resources.Mappings.Caption = "CalendarPractitionerFullName"
        Me.SchedulerStorage1.Resources.Mappings.Id = "CalendarVisibilityPractitionerID"
        '
        'schAppointments
        '
        Me.schAppointments.DataStorage = Me.SchedulerStorage1
        Me.schAppointments.DateNavigationBar.Visible = False
        Me.schAppointments.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        Me.schAppointments.LabelsDataSource = Nothing
        Me.schAppointments.Location = New System.Drawing.Point(3, 3)
        Me.schAppointments.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.schAppointments.MenuManager = Me.RibbonControl2
        Me.schAppointments.Name = "schAppointments"
        Me.schAppointments.OptionsBehavior.RecurrentAppointmentEditAction = DevExpress.XtraScheduler.RecurrentAppointmentAction.Occurrence
        Me.schAppointments.OptionsBehavior.SelectOnRightClick = True
        Me.schAppointments.OptionsBehavior.UseAsyncMode = False
        Me.schAppointments.OptionsCustomization.AllowAppointmentConflicts = DevExpress.XtraScheduler.AppointmentConflictsMode.Allowed
        Me.schAppointments.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowAppointmentMultiSelect = False
        Me.schAppointments.OptionsCustomization.AllowAppointmentResize = DevExpress.XtraScheduler.UsedAppointmentType.All
        Me.schAppointments.OptionsCustomization.AllowInplaceEditor = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.schAppointments.OptionsLayout.LayoutVersion = "5.1"
        Me.schAppointments.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Custom
        DailyPrintStyle6.CalendarHeaderVisible = False
        DailyPrintStyle6.UseActiveViewTimeScale = True
        Me.schAppointments.PrintStyles.Add(DailyPrintStyle6)
        Me.schAppointments.PrintStyles.Add(WeeklyPrintStyle6)
        Me.schAppointments.PrintStyles.Add(MonthlyPrintStyle6)
        Me.schAppointments.PrintStyles.Add(TriFoldPrintStyle6)
        Me.schAppointments.PrintStyles.Add(CalendarDetailsPrintStyle6)
        Me.schAppointments.PrintStyles.Add(MemoPrintStyle6)
        Me.schAppointments.Size = New System.Drawing.Size(2426, 926)
        Me.schAppointments.Start = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.schAppointments.StatusDataSource = Nothing
        Me.schAppointments.TabIndex = 0
        Me.schAppointments.Text = "SchedulerControl1"
        Me.schAppointments.ToolTipController = Me.ToolTipController1
        Me.schAppointments.Views.DayView.TimeIndicatorDisplayOptions.ShowOverAppointment = True
        TimeRuler1.AdjustForDaylightSavingTime = False
        TimeRuler1.TimeMarkerVisibility = DevExpress.XtraScheduler.TimeMarkerVisibility.[Always]
        Me.schAppointments.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.schAppointments.Views.DayView.TimeScale = System.TimeSpan.Parse("00:15:00")
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("01:00:00"), "60 Minutes", "6&0 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:50:00"), "50 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:45:00"), "45 Minutes", "&45 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:30:00"), "30 Minutes", "&30 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:25:00"), "25 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:20:00"), "20 Minutes", "&20 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:15:00"), "15 Minutes", "&15 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:10:00"), "10 Minutes", "10 &Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:06:00"), "6 Minutes", "&6 Minutes"))
        Me.schAppointments.Views.DayView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:05:00"), "5 Minutes", "&5 Minutes"))
        Me.schAppointments.Views.DayView.WorkTime = New DevExpress.XtraScheduler.WorkTimeInterval(System.TimeSpan.Parse("08:00:00"), System.TimeSpan.Parse("19:00:00"))
        TimeRuler2.AdjustForDaylightSavingTime = False
        TimeRuler2.TimeMarkerVisibility = DevExpress.XtraScheduler.TimeMarkerVisibility.[Always]
        Me.schAppointments.Views.FullWeekView.TimeRulers.Add(TimeRuler2)
        Me.schAppointments.Views.GanttView.Enabled = False
        Me.schAppointments.Views.MonthView.NavigationButtonVisibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Always
        Me.schAppointments.Views.MonthView.WeekCount = 4
        Me.schAppointments.Views.WorkWeekView.TimeIndicatorDisplayOptions.ShowOverAppointment = True
        TimeRuler3.AdjustForDaylightSavingTime = False
        TimeRuler3.TimeMarkerVisibility = DevExpress.XtraScheduler.TimeMarkerVisibility.[Always]
        Me.schAppointments.Views.WorkWeekView.TimeRulers.Add(TimeRuler3)
        Me.schAppointments.Views.WorkWeekView.TimeScale = System.TimeSpan.Parse("00:15:00")
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("01:00:00"), "60 Minutes", "6&0 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:50:00"), "50 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:45:00"), "45 Minutes", "&45 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:30:00"), "30 Minutes", "&30 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:25:00"), "25 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:20:00"), "20 Minutes", "&20 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:15:00"), "15 Minutes", "&15 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:10:00"), "10 Minutes", "10 &Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:06:00"), "6 Minutes", "&6 Minutes"))
        Me.schAppointments.Views.WorkWeekView.TimeSlots.Add(New DevExpress.XtraScheduler.TimeSlot(System.TimeSpan.Parse("00:05:00"), "5 Minutes", "&5 Minutes"))
        '
        'RibbonControl2
        '
        Me.RibbonControl2.ApplicationButtonText = Nothing
        Me.RibbonControl2.ExpandCollapseItem.Id = 0
        Me.RibbonControl2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl2.ExpandCollapseItem, Me.barbtnitmFreeTime, Me.barbtnitmShowCancelled, Me.barbtnitmiCalExport, Me.OpenScheduleItem1, Me.SaveScheduleItem1, Me.PrintItem1, Me.NewAppointmentItem1, Me.NewRecurringAppointmentItem1, Me.NavigateViewBackwardItem1, Me.NavigateViewForwardItem1, Me.GotoTodayItem1, Me.ViewZoomInItem1, Me.ViewZoomOutItem1, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToMonthViewItem1, Me.GroupByDateItem1, Me.GroupByResourceItem1, Me.SwitchTimeScalesItem1, Me.ChangeScaleWidthItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.EditAppointmentQueryItem1, Me.EditOccurrenceUICommandItem1, Me.EditSeriesUICommandItem1, Me.DeleteAppointmentsItem1, Me.DeleteOccurrenceItem1, Me.DeleteSeriesItem1, Me.SplitAppointmentItem1, Me.ChangeAppointmentStatusItem1, Me.ChangeAppointmentLabelItem1, Me.ToggleRecurrenceItem1, Me.ChangeAppointmentReminderItem1, Me.barbtnitmPageSetup, Me.barbtnitmPrintPreview})
        Me.RibbonControl2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl2.MaxItemId = 1
        Me.RibbonControl2.Name = "RibbonControl2"
        Me.RibbonControl2.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage2})
        Me.RibbonControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemDuration1})
        Me.RibbonControl2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.RibbonControl2.Size = New System.Drawing.Size(2645, 146)
        Me.RibbonControl2.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        '
        'barbtnitmFreeTime
        '
        Me.barbtnitmFreeTime.Caption = "Find Free Time"
        Me.barbtnitmFreeTime.Id = 13
        Me.barbtnitmFreeTime.ImageOptions.Image = My.Resources.Resources.calendar_search_16
        Me.barbtnitmFreeTime.ImageOptions.LargeImage = My.Resources.Resources.calendar_search_32
        Me.barbtnitmFreeTime.Name = "barbtnitmFreeTime"
        Me.barbtnitmFreeTime.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'barbtnitmShowCancelled
        '
        Me.barbtnitmShowCancelled.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.barbtnitmShowCancelled.Caption = "Show Cancelled"
        Me.barbtnitmShowCancelled.Down = True
        Me.barbtnitmShowCancelled.Id = 14
        Me.barbtnitmShowCancelled.ImageOptions.Image = My.Resources.Resources.cancel_16
        Me.barbtnitmShowCancelled.Name = "barbtnitmShowCancelled"
        Me.barbtnitmShowCancelled.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'barbtnitmiCalExport
        '
        Me.barbtnitmiCalExport.Caption = "Export to iCal/Google"
        Me.barbtnitmiCalExport.Id = 15
        Me.barbtnitmiCalExport.ImageOptions.Image = My.Resources.Resources.google
        Me.barbtnitmiCalExport.Name = "barbtnitmiCalExport"
        ToolTipTitleItem11.Appearance.Image = My.Resources.Resources.google
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.Resources.google
        ToolTipTitleItem11.Text = "Export to iCal file or Google Calendar"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = resources.GetString("ToolTipItem11.Text")
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.barbtnitmiCalExport.SuperTip = SuperToolTip11
        '
        'OpenScheduleItem1
        '
        Me.OpenScheduleItem1.Id = 16
        Me.OpenScheduleItem1.Name = "OpenScheduleItem1"
        '
        'SaveScheduleItem1
        '
        Me.SaveScheduleItem1.Id = RedFlagIndex
        Me.SaveScheduleItem1.Name = "SaveScheduleItem1"
        '
        'PrintItem1
        '
        Me.PrintItem1.Id = OutstandingBalancePaidIndex
        Me.PrintItem1.Name = "PrintItem1"
        '
        'NewAppointmentItem1
        '
        Me.NewAppointmentItem1.Id = 21
        Me.NewAppointmentItem1.Name = "NewAppointmentItem1"
        '
        'NewRecurringAppointmentItem1
        '
        Me.NewRecurringAppointmentItem1.Id = 22
        Me.NewRecurringAppointmentItem1.Name = "NewRecurringAppointmentItem1"
        '
        'NavigateViewBackwardItem1
        '
        Me.NavigateViewBackwardItem1.Id = 23
        Me.NavigateViewBackwardItem1.Name = "NavigateViewBackwardItem1"
        '
        'NavigateViewForwardItem1
        '
        Me.NavigateViewForwardItem1.Id = 24
        Me.NavigateViewForwardItem1.Name = "NavigateViewForwardItem1"
        '
        'GotoTodayItem1
        '
        Me.GotoTodayItem1.Id = 25
        Me.GotoTodayItem1.Name = "GotoTodayItem1"
        '
        'ViewZoomInItem1
        '
        Me.ViewZoomInItem1.Id = 26
        Me.ViewZoomInItem1.Name = "ViewZoomInItem1"
        Me.ViewZoomInItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'ViewZoomOutItem1
        '
        Me.ViewZoomOutItem1.Id = 27
        Me.ViewZoomOutItem1.Name = "ViewZoomOutItem1"
        Me.ViewZoomOutItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SwitchToDayViewItem1
        '
        Me.SwitchToDayViewItem1.Id = 28
        Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
        '
        'SwitchToWorkWeekViewItem1
        '
        Me.SwitchToWorkWeekViewItem1.Id = 29
        Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
        '
        'SwitchToWeekViewItem1
        '
        Me.SwitchToWeekViewItem1.Id = 30
        Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
        '
        'SwitchToMonthViewItem1
        '
        Me.SwitchToMonthViewItem1.Id = 31
        Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
        '
        'GroupByDateItem1
        '
        Me.GroupByDateItem1.Id = 35
        Me.GroupByDateItem1.Name = "GroupByDateItem1"
        '
        'GroupByResourceItem1
        '
        Me.GroupByResourceItem1.Id = 36
        Me.GroupByResourceItem1.Name = "GroupByResourceItem1"
        '
        'SwitchTimeScalesItem1
        '
        Me.SwitchTimeScalesItem1.Id = 37
        Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
        '
        'ChangeScaleWidthItem1
        '
        Me.ChangeScaleWidthItem1.Edit = Me.RepositoryItemSpinEdit1
        Me.ChangeScaleWidthItem1.Id = 38
        Me.ChangeScaleWidthItem1.Name = "ChangeScaleWidthItem1"
        Me.ChangeScaleWidthItem1.UseCommandCaption = True
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'SwitchTimeScalesCaptionItem1
        '
        Me.SwitchTimeScalesCaptionItem1.Id = 39
        Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
        '
        'SwitchShowWorkTimeOnlyItem1
        '
        Me.SwitchShowWorkTimeOnlyItem1.Id = 41
        Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
        '
        'EditAppointmentQueryItem1
        '
        Me.EditAppointmentQueryItem1.Id = 44
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
End Namespace
