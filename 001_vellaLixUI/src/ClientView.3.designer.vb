Namespace vellaLix.UI
Partial Class ClientView

    Inherits DevExpress.XtraEditors.XtraUserControl


    Friend WithEvents ClientHistoryBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ClientMedicationsGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMedication As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientID7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientMedicationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicationID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicationNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddMedication As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents OccupationDetailsLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpConsultationLayout As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpConsultationDetails As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpHistoryLayout As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpOtherHistory As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpPersonalHistory As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpDiet As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grpReferrals As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdReferral As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReferralReasonLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ReferralDetailsMemoEdit As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents ReferralDateDateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents InsuranceTypeLookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents NotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ClientCreatedDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ClientCreatedByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ClientLastUpdatedDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ClientLastUpdatedByLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents grdReferralLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientLastUpdatedByLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientLastUpdatedDateLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientCreatedByLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientCreatedDateLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NotesLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpMedicalHistory As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MedicationGridLayoutControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplementsGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MedicalConditionsGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents tbpDocuments As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvContacts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdDocuments As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDocuments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContactsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ContactsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colContactGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
