Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents grdAddress As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutViewField_colClientGUID3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAddressGUID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colStateID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colClientGUID1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneGUID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents ddPhoneType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents chkPrimaryPhone As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents lnkEmailAddress As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents chkPrimaryEmail As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddContactType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ConsultExplanatoryNoteLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConsultExplanatoryNoteLayoutControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GenderLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkMailingList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMailingListLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ThirdPartyBillLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdPartyBillLookupEditLayoutControl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EthnicityLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EthnicityLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClientCharts1 As ClientCharts
    Friend WithEvents DietChartsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddPhone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddPhoneLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddDocument As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAddDocLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutViewField_colAddressLine1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAddressLine2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPostcodeID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAddressTypeID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneTypeID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneNo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneExtension As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPrimaryPhone As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard2 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents SpellChecker1 As DevExpress.XtraSpellChecker.SpellChecker
    Friend WithEvents layoutViewField_colAddressLine1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAddressLine2_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPostcodeID_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colStateID_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAddressTypeID_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colClientGUID1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneGUID_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneTypeID_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneNo_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPhoneExtension_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPrimaryPhone_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colClientGUID2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colEmailGUID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents Item1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents Item2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents btnAddEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddEmailLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class


End Namespace
