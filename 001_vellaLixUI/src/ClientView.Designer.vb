Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ClientLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientTitleGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OccupationGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents HealthFundIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents HealthFundMemberIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MedicareNoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MedicareExpiryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SMS_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Email_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeceasedCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tbcClient As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AppointmentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colClientID4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceCreatedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBilledAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOwingAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceTimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceLastUpdatedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaidAmount_Total As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoicesUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientID5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemChargeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemRebateID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDiscountID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCharge_Total As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
