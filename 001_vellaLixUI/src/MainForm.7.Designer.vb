Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents pgeReports As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents pgegrpSyncAppt As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpExitAppt As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeLetters As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeSystem As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pgegrpOptions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpDataMaintenance As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeInvoices As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pgeHelp As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pmAppMain As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents pgeClients As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pgeSyncClient As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpExitClient As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeSyncReports As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeSyncLetters As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeSyncInv As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeSync As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgeExit As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpClientReports As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpReferrals As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnitmApptNotInvoiced As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmApptSummary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmClientDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmClientEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pgeGroupImportLinkDocs As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnitmClientPhoneCall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmItemSalesReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitemDraftInvoices As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmOutstandingBalance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmOutstandingInvoices As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmClientStats As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmNewClientWindow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pgegrpAddClientWindow As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Private WithEvents imageCollectionPins As DevExpress.Utils.ImageCollection
    Friend WithEvents pgeSkins As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents pnlMRUClients As DevExpress.XtraEditors.PanelControl
    Friend WithEvents navBarGroupControlContainerInvoices As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents lblRecentTransactions As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlMRUTransactions As DevExpress.XtraEditors.PanelControl
    Friend WithEvents barbtnItmClientAnalysis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SharedDict As DevExpress.XtraSpellChecker.SharedDictionaryStorage
    Friend WithEvents baredtitmCheckForUpdates As DevExpress.XtraBars.BarEditItem
End Class
End Namespace
