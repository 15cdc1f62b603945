Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents colUserKeyCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddUserCA As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colPrimaryPractitionerCA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddPractitioner As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents chkPrimaryPractitionerCA As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents txtAge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultationType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colApptStartTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDVAVerify As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciDVAVerify As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGenerateSLK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciGenerateSLK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcConsult As DevExpress.Xpo.XPCollection
    Friend WithEvents NDISNumberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NDISNumberLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAppointmentsAttendedThisYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciAppointmentsAttendedThisYear As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBalanceOwing As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteNextAppointment As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lciNextAppointment As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceOwingLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gvReferral2 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents colClientGUIDx As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralGUID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colIsCurrentReferral As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralReason As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferrer As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralDetails As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralDate As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralDurationMonths As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralDurationNoOfVisits As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colEAPReferralQtyRemaining As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colEAPReferralQtyUsed As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colEAPReferralNumber As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralATAPSNo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colReferralOrderNo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_colClientGUID5 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferralGUID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colCurrentReferral As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferralReason As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferrer As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferralDetails1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferralDate1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colDurationMonths As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colDurationNoOfVisits As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colQtyRemaining As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colQtyUsed As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colReferralNumber As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colATAPSNo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colOrderNo As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents xpcHistory As DevExpress.Xpo.XPCollection
    Friend WithEvents colPermissions As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdPermissions As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RowStateHelper1 As RowStateHelper
End Class
End Namespace
