Namespace vellaLix.UI
Partial Public Class PaymentView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents ChequeNoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PaymentIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentAmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentDateDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PaymentTypeGUIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PaymentNotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PaymentRecordViewLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents AccountCreditAmountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PaymentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents btnAddInvoice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdPayInvoices As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPayInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colInvoiceGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOutstanding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colRemove As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEditRemove As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents PaymentAcceptedByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRemoveInvoice As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colInvoiceAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repositoryCurrencyEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblBalanceMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalAmountAssignedTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBalanceMessageLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colInvoiceGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaidGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddLocation As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
