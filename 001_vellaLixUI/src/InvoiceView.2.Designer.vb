Namespace vellaLix.UI
Partial Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents InvoicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UsersBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InvoicesItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents InvoiceDiscountTotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceGrandTotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceSellPriceTotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceGSTTotalTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClientPractitionerIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InvoiceCreatedByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InvoiceNotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents InvoiceDateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents InvoiceIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdInvoiceItems As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvInvoiceItems As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddItems As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colInvoiceItemSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddCurrencyTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colItemDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemNettPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemSellPriceTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDiscountTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGSTAmountTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemAppointmentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClientBindingSource As BindingSource
    Friend WithEvents btnChangeStatus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InvoiceLocationIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LocationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciInvoiceDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colInvoiceItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultationTypeColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAddNewItem As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEditTemplateSelection As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThirdPartyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents colInvoiceItemAppointmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddAppointmentDate As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colItemSellPriceLessDiscount As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
