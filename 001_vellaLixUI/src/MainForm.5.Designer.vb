Namespace vellaLix.UI
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents barbtnitmExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmSystem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents baritmWindows As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MDIForms As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents baritmHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnitmSendScreenshot As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmOnlineHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmHelpSmall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnmnuOptions As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents statBarLeft As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents statusBarRight As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barbtnUsers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnWeekCal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnMonthCal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmToday As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnitmMenuNewAppointment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmMenuNewPatient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barbtnitmTemplates As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmMaintenance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AppointmentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents barbtnitmTestForm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmClientBirthdays As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmClientExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents baritmReports As DevExpress.XtraBars.BarSubItem
    Friend WithEvents baritmFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnitmExitSmall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmHelp As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents baritmLocation As DevExpress.XtraBars.BarEditItem
    Friend WithEvents barbtnitmNewClient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmNewAppointment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmTransactionSummary As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmRemindersSmall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnitmPaymentDetails As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
