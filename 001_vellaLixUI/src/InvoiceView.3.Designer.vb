Namespace vellaLix.UI
Partial Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents colRemove As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRemove As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents grpLayoutClientInvoice As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciInvoiceId As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddNewItemLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LinkToInvoiceOrClientHyperlinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents InvoicePrivateNotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LinkToInvoiceOrClientHyperlinkEditLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNewPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdPaymentDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPaymentDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddPaymentType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrintReceipt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintPayment As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents txtTotalPaid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBalanceOutstanding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentDetailsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaidLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddPaymentNoLink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colTransactionType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTransactionDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRemovePayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnRemovePayment As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colItemOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnItmDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnItmUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents ddStatus As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddGLGUID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colPaymentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtHistory As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lciGLHistory As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
