Namespace vellaLix.UI
Partial Class MedicareClaimReport
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAll As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAll As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colMedicareClaimHistoryGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRecordDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnGetData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgrpDate As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkFilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChargeAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimTransactionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colServicingProviderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferringProviderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReferral As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lciFrom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colCheckStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastStatusCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuthGroupID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCheckStatusAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents colAssessmentNoteAssessor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssessmentNoteCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssessmentNoteNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefitAssessor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBenefitBenefitPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentRun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDebugProcessClaim As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDebugProcessPayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResubmit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientObject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceObject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClaimNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResubmitted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResubmittedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPayment As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
