Namespace vellaLix.UI
Partial Class TemplateEditorDX
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lstAppointment As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents mnuTable As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuTable_Insert As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuTable_Insert_Table As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Insert_ColumnToTheLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Insert_ColumnToTheRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Insert_RowAbove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Insert_RowBelow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Delete As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuTable_Delete_Table As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Delete_Column As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Delete_Rows As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Split As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuSplit_Above As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuSplit_Below As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Select As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuTable_Select_Table As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Select_Row As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Select_Cell As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_Properties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmailAsAttachment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFontBold As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFontItalic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBullets As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNumbering As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIndentIncrease As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIndentDecrease As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlignLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCenter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlignRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJustify As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ddTemplatesContainer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ddClientsContainer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents btnMerge As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCharacter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnParagraph As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBulletsandNumbering As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInsertTable As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTableProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFormatImage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuTable_GridLines As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ddAppointmentsContainer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents pnlAppointments As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainerSnippets As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents barbtnitmCurrentUsername As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlClientDetails As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer3 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents pnlConsultation As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents pnlClientHistory As DevExpress.XtraBars.Docking.DockPanel
End Class
End Namespace
