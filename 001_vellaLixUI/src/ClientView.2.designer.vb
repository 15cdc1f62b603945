Imports vellaLix.MPPresenter
Imports vellaLix.MPData
Imports vellaLix.MPPresenter.Enums
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace vellaLix.UI
Partial Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IClient, IClientAccess

    Friend WithEvents colItemRebate_Total As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDiscount_Total As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemNetCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInvoiceDetails As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PhoneTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Addresses As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AppointmentLookUpEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents gvAppointmentList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tbpAppointments As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents AppointmentList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAppointmentQty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteLastAppointment As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFirstAppointment As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BenefitTypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrivacyFormCheckEdit As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents ClientMedicalConditionsGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientMedicalConditions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colMedicalClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientMedicalConditionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicalConditionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tbpHistory As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientSupplementsGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientSupplements As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSupplementClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientSupplementID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupplementID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSupplementQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OccupationMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OccupationNotes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents PaymentTypeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InvoiceSelectorLink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
  Friend WithEvents btnInvoiceDetails As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
  Friend WithEvents ddItems As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents tbpContactDetails As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents OccupationList As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HealthFundLookup As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HealthFundMemberID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MedicareNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SMSReminders As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailReminders As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BenefitType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MedicareExpiryDate As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PreferredPaymentTypeLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colClientID6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentCancelled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Phone_ReminderCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PhoneReminderLayoutControl As DevExpress.XtraLayout.LayoutControlItem

    Public WithEvents ConsultationBindingSource As System.Windows.Forms.BindingSource
End Class
End Namespace
