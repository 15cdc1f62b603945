Namespace vellaLix.UI
    Partial Class TransactionReport
        Inherits DevExpress.XtraEditors.XtraForm
        Implements vellaLix.MPPresenter.ITransactions

        Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
        Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents grdTransactions As DevExpress.XtraGrid.GridControl
        Friend WithEvents gvInvoices As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents colInvoiceGUID As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colInvoiceDate As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colLocationID As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colInvoicePractitionerID As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colInvoiceTotal As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colInvoiceGSTTotal As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents colInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
        Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
        Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
        Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents ddClientNames As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Friend WithEvents ddPaymentTypes As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents ddLocations As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Friend WithEvents ddPractitioners As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Friend WithEvents btnGroupByYear As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnGroupByDate As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnClearGrouping As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents btnGroupByMonth As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents lcgGroupingOptions As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents btnGroupbyWeek As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents gvPayments As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents rbTransactionDate As DevExpress.XtraEditors.RadioGroup
        Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents colInvoicePrinted As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace
