Namespace vellaLix.UI
Partial Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents grpAppointments As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpRefresh As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnitmGetAppointmentView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdWaitList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvWaitList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents xpCollWaitingList As DevExpress.Xpo.XPCollection
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDayOfWeek As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimeOfDay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWaitingListNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddDayOfWeek As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents ddTimeOfDay As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents ddPractitionerID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddWaitingListNotes As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colCreateAppointment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCreateAppointment As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colRemoveClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRemoveClient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents barbtnitmPractitionerAvailability As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AvailableHoursSchedulerStorage As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents RibbonControl2 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents barbtnitmFreeTime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkShowAvailableOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddPhone As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents barbtnitmShowCancelled As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmiCalExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents dockPanelNotes As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents dockPanelNotes_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dockPanelWaitingList As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents dockPanelWaitingList_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents colDateAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddLocations As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents ddPractitioners As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents colLocationIDs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerIDs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintWaitingList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dockPanelQuickView As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents grdAppointmentsQuickview As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointmentsQuickview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAppointmentStartTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddStartTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit

End Class
End Namespace
