Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents colContactTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessageDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSMsgID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLetterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSSessionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMSResult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocumentLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContactTimeEdit As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colContactGuidContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUIDContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactTypeIDContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactDateContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactTimeContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddContactTime As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colContactNotesContacts As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmailLocation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEditPhoneEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colOpenDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOpenDoc As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colFileInfo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddContactNotes As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dteDOB As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnAddImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLastAppointment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HealthCareBenefitsLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdPhone As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEmail As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
