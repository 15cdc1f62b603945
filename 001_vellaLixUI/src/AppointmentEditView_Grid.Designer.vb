Namespace vellaLix.UI
Partial Class AppointmentEditView_Grid
  Inherits DevExpress.XtraEditors.XtraForm

  Friend WithEvents dteConfirmationLetterSentDate As DevExpress.XtraEditors.DateEdit
  Friend WithEvents dteAppointmentCreated As DevExpress.XtraEditors.DateEdit
  Friend WithEvents cboAppointmentCreatedBy As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents cboClients As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents dtStart As DevExpress.XtraEditors.DateEdit
  Friend WithEvents dtEnd As DevExpress.XtraEditors.DateEdit
  Friend WithEvents checkAllDay As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents timeStart As DevExpress.XtraEditors.TimeEdit
  Friend WithEvents timeEnd As DevExpress.XtraEditors.TimeEdit
  Friend WithEvents btnRecurrence As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents chkClientHasArrived As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents cboPractitioner As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents btnNewClient As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents chkEmailReminderSent As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents cboMeetings As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents rgrpApptType As DevExpress.XtraEditors.RadioGroup
  Friend WithEvents chkAppointmentCancelled As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkPhoneReminder As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents chkPhoneReminderSent As DevExpress.XtraEditors.CheckEdit
End Class
End Namespace
