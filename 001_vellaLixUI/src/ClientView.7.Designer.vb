Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents btnPrintAllContacts_EmptySpace As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colPrintDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrintDoc As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnPrintAllDocs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintAllDocs_EmptySpace As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnPrintAllDocs_LayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDeleteDoc As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDeletePhoneEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDeletePhoneEmail As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnRefreshDocs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddDescriptionEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents grdTasks As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTasks As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tbpTasks As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGridTasks As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colTaskGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUIDTask As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskTemplateGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoTaskTemplateLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colDateCompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUsers As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoUsersCCBE As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents colDeleteTask As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoDeleteBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colViewResource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoViewBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repoDisabledViewBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents repoDisabledDeleteBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colFileAttachment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdConsultationType As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents gvConsultationItems As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefaultConsultationDuration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PreferredConsultationTypeLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAppointmentsBookedThisYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAppointmentsBookedThisYear As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddMedicalConditions1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddSupplements1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ImagesRedNumeric As DevExpress.Utils.ImageCollection
    Friend WithEvents repoLnkAttachment As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents colCreatedBy As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
