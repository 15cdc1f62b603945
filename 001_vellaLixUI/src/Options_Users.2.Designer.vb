Namespace vellaLix.UI
Partial Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents xpcPermissions As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcUserPermissions As DevExpress.Xpo.XPCollection
    Friend WithEvents VelviTiaIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtiCalFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReferralNetPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UserArgusPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceReceiveAppointmentChanges As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceSendDailyTaskList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HealthIdentifierTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgrpGoogleCal As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkEnableGCalSync As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtU As System.Windows.Forms.TextBox
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGetAccessCode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents grpGoogleCalSync As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lnkGoogle As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnTestConnection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCheckCalendarID As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDaysBack As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDaysFwd As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIncPhone As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIncApptNotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIncEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIncConsultType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkIncReferralQty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCalURL As System.Windows.Forms.TextBox
    Friend WithEvents txtCalURLLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtOnlineAppointmentDefaultDuration As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents chkOnlineApptBook As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lgrpPermissions As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents RoleIDLookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciRole As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnManagePermissions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnManagePermissionsLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
End Class
End Namespace
