Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.LookAndFeel

Namespace vellaLix.UI
Partial Class AppointmentEditView_Grid
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboCancellationReason As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddReferral As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtReferralsRemaining As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAppointmentNotes As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents grdConsultationType As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents gvConsultationItems As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefaultConsultationDuration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mnuReferral As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuitmSetCurrentReferral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picRedFlag As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picOutstandingBal As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ddReminder As DurationEdit
    Friend WithEvents chkReminder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtAppointmentsThisYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciNewClientButton As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgAppointmentDetails As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciConsultationType As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReferralThisYear As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReferralRemaining As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReferral As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciStart As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciEnd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPractitioner As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNotes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgReminders As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCancelledCheckBox As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCancelledReason As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
