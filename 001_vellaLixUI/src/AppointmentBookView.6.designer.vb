Imports vellaLix.BelteZa.RibbonBarButtonDefinitions
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Columns
Imports vellaLix.MPGCal
Imports DevExpress.XtraScheduler.Drawing
Imports vellaLix.MPData
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports vellaLix.MPHL7
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraEditors.Controls
Imports System.ServiceModel

Namespace vellaLix.UI

Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents barbtnitmPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImagesRedNumeric As DevExpress.Utils.ImageCollection
    Friend WithEvents dockPanelTasks As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer2 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents grdClientTasks As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientTasks As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTaskGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnTaskNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colUserIDs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents colMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdMyTasks As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMyTasks As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMyTaskGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyDateDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyUsers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMyMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PersistentRepository1 As DevExpress.XtraEditors.Repository.PersistentRepository
    Friend WithEvents repobtnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repobtnOpen As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repoLUClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents repoLUUser As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents repoCCBEUsers As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents repoDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents dockPanelIncomingMessages As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer3 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents grdIncomingSMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIncomingSMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTaskGUIDS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessageS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents mnuIncomingSMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarkAsCompletedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colProcessed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repobtnCompleted As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnCompleted As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

    Friend WithEvents LabelsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents grdOnlineBookings As DevExpress.XtraGrid.GridControl
    Friend WithEvents btnProcess As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gvOnlineBookings As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colOnlineBookingID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colAppointmentGUID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colAppointmentTime As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colAppointmentEndTime As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colPractitionerID1 As DevExpress.XtraGrid.Columns.LayoutViewColumn

End Class
End Namespace
