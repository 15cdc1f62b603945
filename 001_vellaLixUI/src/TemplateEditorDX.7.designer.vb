Namespace vellaLix.UI
Partial Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ControlContainer4 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents pnlReferrer As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer2 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lstClient As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lstClientHistory As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lstReferrer As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lstConsultation As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents hideContainerLeft As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents baritmDayOfWeek As DevExpress.XtraBars.BarListItem
    Friend WithEvents barbtnitmSpellCheck As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmReloadTemplateSmall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSendSecurely As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents btnInsertDateTime1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents ddTemplates As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddClients As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents ddAppointments As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents pgeGrpLetterEditor As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents pgegrpTemplate As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents pgeGrpInsert As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents DockPanelImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents barbtnGrpHeaderFooter As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents barbtnitmSwitchHF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmGoToNormal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmGoToFirst As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmHeaderFooterDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlSnippets As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer5 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents barbtnitmAddToSnippets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmInsertSnippet As DevExpress.XtraBars.BarSubItem
    Friend WithEvents pnlTables As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lstTables As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ddCheckAsYouType As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents pgegrpSpelling As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtnitmSaveAsTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmManageTemplates As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNewDocument As DevExpress.XtraRichEdit.UI.FileNewItem
    Friend WithEvents btnOpenFile As DevExpress.XtraRichEdit.UI.FileOpenItem
    Friend WithEvents btnSave As DevExpress.XtraRichEdit.UI.FileSaveItem
    Friend WithEvents FileSaveAsItem1 As DevExpress.XtraRichEdit.UI.FileSaveAsItem
    Friend WithEvents QuickPrintItem1 As DevExpress.XtraRichEdit.UI.QuickPrintItem
    Friend WithEvents PrintItem1 As DevExpress.XtraRichEdit.UI.PrintItem
End Class
End Namespace
