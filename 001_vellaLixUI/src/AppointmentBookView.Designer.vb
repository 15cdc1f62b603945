Namespace vellaLix.UI
Partial Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Public WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents grdNotepad As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNotepad As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NotesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colNoteGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoteText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddNotes As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents colNoteCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsPublic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoteDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnNewNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents barchkLimitedHours As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkAllHours As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnitmWorkHours As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ResourcesCheckedListBoxControl1 As DevExpress.XtraScheduler.UI.ResourcesCheckedListBoxControl
    Friend WithEvents barbtnitmSyncAppts As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barbtnitmOutlookExport As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
