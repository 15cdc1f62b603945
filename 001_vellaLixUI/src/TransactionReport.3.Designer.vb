Namespace vellaLix.UI
Partial Class TransactionReport
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents gvInvoicePayments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPaymentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocationID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitionerID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentBanked As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentBankedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentTypeGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChequeNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentForGLGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPaymentInvoices As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLocation1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitioner1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentAmount1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBanked As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBankedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChequeNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentForGLGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotalAmountPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGSTPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentGSTAmount1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaidOffInvoice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddgvInvoiceLinkToGLRecord As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colPaymentInvoiceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExpand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcibtnCollapse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcibtnExpand As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRestoreDefaultLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colPaymentID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSwitchView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciSwitchView As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddgvPaymentInvoicesLinkToInvoice As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddgvPaymentInvoicesLinkToPayment As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddgvInvoiceToGLRecord As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddgvInvoicePaymentsLinkToInvoice As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddgvInvoicePaymentsLinkToPayment As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
End Class
End Namespace
