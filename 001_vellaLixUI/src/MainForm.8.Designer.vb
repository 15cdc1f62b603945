Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents CheckForUpdatesHyperlink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents statBarNetworkMode As DevExpress.XtraBars.BarEditItem
    Friend WithEvents txtNetworkMode As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents statBarLastUpdate1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents txtLastUpdate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents tbpClientNav As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tbpClientMRU As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbpPrevAppt As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdClientAppt As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientAppts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colApptDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents baredtitmGettingStarted As DevExpress.XtraBars.BarEditItem
    Friend WithEvents GettingStartedHyperLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents barbtnitemClientImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmGettingStarted As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents SystemRibbonPageCategory As DevExpress.XtraBars.Ribbon.RibbonPageCategory
    Friend WithEvents barbtnitmPermissions As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pgegrpPermissions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents navbargrpReportsControlContainer As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents treelistReports As DevExpress.XtraTreeList.TreeList
    Friend WithEvents treelistcolReports As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents treelistcolReportInfo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SkinRibbonGalleryBarItem1 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Public WithEvents mpPersistentRepository As DevExpress.XtraEditors.Repository.PersistentRepository
    Friend WithEvents barBtnItmAuditLog As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
