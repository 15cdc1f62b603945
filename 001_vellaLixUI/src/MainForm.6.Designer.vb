Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements vellaLix.MPPresenter.IMain
    Implements MPSync.ISyncView
    Implements MPGCal.IGCal
    Implements TelriRa.ITyro

    Friend WithEvents barbtnitmSetupWizard As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmActivateLicense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmLetters As DevExpress.XtraBars.BarSubItem
    Friend WithEvents baritmLetterEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmTemplateEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmAppointments As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmClients As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmOptions As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnExitApp As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmReports As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmReminders As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmLetters As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SMSBalance As DevExpress.XtraBars.BarEditItem
    Friend WithEvents barbtnitmFullClientExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmMergeClientRecords As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmSyncEverything As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnItmResetTransactions As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmSync As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmReferralReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmFindClient As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmSyncFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmDataMaintenance As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmInvoices As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents baredtitmSuggestions As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SuggestionsHyperlink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents barbtnitmSyncDBNow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmRecreateAppointments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baredtitmRemoteSupport As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SuggestionsHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RemoteSupportHyperlink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents LocationLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnRefreshSMSBalance As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents pgeAppointments As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents pgegrpAppointments As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpClients As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpFinancial As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpHelp As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
End Namespace
