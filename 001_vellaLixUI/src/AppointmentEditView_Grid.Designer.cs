namespace vellaLix.UI
{
    public partial class AppointmentEditView_Grid : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IAppointmentEdit
    {
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(AppointmentEditView_Grid));
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.SuperToolTip superToolTip1 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem toolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem toolTipItem1 = new DevExpress.Utils.ToolTipItem();
            this.chkSendEmailReminder = new DevExpress.XtraEditors.CheckEdit();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.edStatus = new DevExpress.XtraScheduler.UI.AppointmentStatusEdit();
            this.txtProviderNo = new DevExpress.XtraEditors.TextEdit();
            this.edLabel = new DevExpress.XtraScheduler.UI.AppointmentLabelEdit();
            this.meNotesCasual = new DevExpress.XtraEditors.MemoEdit();
            this.cboCancellationReason = new DevExpress.XtraEditors.LookUpEdit();
            this.chkConfirmationLetterSent = new DevExpress.XtraEditors.CheckEdit();
            this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
            this.chkAppointmentCancelled = new DevExpress.XtraEditors.CheckEdit();
            this.dteConfirmationLetterSentDate = new DevExpress.XtraEditors.DateEdit();
            this.chkPhoneReminderSent = new DevExpress.XtraEditors.CheckEdit();
            this.chkPhoneReminder = new DevExpress.XtraEditors.CheckEdit();
            this.chkSMSRemindersSent = new DevExpress.XtraEditors.CheckEdit();
            this.chkSendSMSReminder = new DevExpress.XtraEditors.CheckEdit();
            this.picOutstandingBal = new DevExpress.XtraEditors.PictureEdit();
            this.btnOK = new DevExpress.XtraEditors.SimpleButton();
            this.txtAppointmentNotes = new DevExpress.XtraEditors.MemoExEdit();
            this.chkEmailReminderSent = new DevExpress.XtraEditors.CheckEdit();
            this.ddReminder = new DevExpress.XtraScheduler.UI.DurationEdit();
            this.txtAppointmentsThisYear = new DevExpress.XtraEditors.TextEdit();
            this.chkSendConfirmationLetter = new DevExpress.XtraEditors.CheckEdit();
            this.btnRecurrence = new DevExpress.XtraEditors.SimpleButton();
            this.dteAppointmentCreated = new DevExpress.XtraEditors.DateEdit();
            this.cboAppointmentCreatedBy = new DevExpress.XtraEditors.LookUpEdit();
            this.rgrpApptType = new DevExpress.XtraEditors.RadioGroup();
            this.txtReferralsRemaining = new DevExpress.XtraEditors.TextEdit();
            this.picRedFlag = new DevExpress.XtraEditors.PictureEdit();
            this.cboPractitioner = new DevExpress.XtraEditors.LookUpEdit();
            this.chkClientHasArrived = new DevExpress.XtraEditors.CheckEdit();
            this.grdConsultationType = new DevExpress.XtraEditors.GridLookUpEdit();
            this.gvConsultationItems = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colAccountName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemCode = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colItemDescription = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDefaultConsultationDuration = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAccountColour = new DevExpress.XtraGrid.Columns.GridColumn();
            this.cboClients = new DevExpress.XtraEditors.LookUpEdit();
            this.cboMeetings = new DevExpress.XtraEditors.LookUpEdit();
            this.ddReferral = new DevExpress.XtraEditors.LookUpEdit();
            this.mnuReferral = new System.Windows.Forms.ContextMenuStrip(this.components);
            this.mnuitmSetCurrentReferral = new System.Windows.Forms.ToolStripMenuItem();
            this.btnNewClient = new DevExpress.XtraEditors.SimpleButton();
            this.dtStart = new DevExpress.XtraEditors.DateEdit();
            this.checkAllDay = new DevExpress.XtraEditors.CheckEdit();
            this.timeStart = new DevExpress.XtraEditors.TimeEdit();
            this.chkReminder = new DevExpress.XtraEditors.CheckEdit();
            this.dtEnd = new DevExpress.XtraEditors.DateEdit();
            this.timeEnd = new DevExpress.XtraEditors.TimeEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lcgAppointmentDetails = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lciConsultationType = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciEnd = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciPractitioner = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem11 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem9 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lciStart = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem12 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem18 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lcgReferrals = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lciReferral = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciReferralThisYear = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciReferralRemaining = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciNotes = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem16 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lcgReminders = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem23 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem25 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem26 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem27 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem28 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem29 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem30 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem24 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem31 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem8 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem13 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem32 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem14 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem15 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem33 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem34 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciCancelledCheckBox = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciCancelledReason = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem37 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem38 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lciNewClientButton = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem17 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lciTypeSelectionGroup = new DevExpress.XtraLayout.LayoutControlItem();
            this.lcgAppointmentType = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.esiOR = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lcgNotesForCasualType = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem22 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem10 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.DxErrorProvider1 = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(this.components);
            this.XpCollection1 = new DevExpress.Xpo.XPCollection(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.chkSendEmailReminder.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.edStatus.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtProviderNo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.edLabel.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.meNotesCasual.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboCancellationReason.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkConfirmationLetterSent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkAppointmentCancelled.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteConfirmationLetterSentDate.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteConfirmationLetterSentDate.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPhoneReminderSent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPhoneReminder.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSMSRemindersSent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSendSMSReminder.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.picOutstandingBal.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtAppointmentNotes.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEmailReminderSent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddReminder.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtAppointmentsThisYear.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSendConfirmationLetter.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteAppointmentCreated.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteAppointmentCreated.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboAppointmentCreatedBy.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.rgrpApptType.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtReferralsRemaining.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.picRedFlag.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPractitioner.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkClientHasArrived.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdConsultationType.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvConsultationItems)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboClients.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboMeetings.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddReferral.Properties)).BeginInit();
            this.mnuReferral.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dtStart.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtStart.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAllDay.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.timeStart.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkReminder.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtEnd.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtEnd.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.timeEnd.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgAppointmentDetails)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciConsultationType)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciEnd)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem14)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciPractitioner)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciStart)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem16)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem18)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgReferrals)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferral)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferralThisYear)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferralRemaining)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNotes)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem16)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgReminders)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem23)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem25)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem26)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem27)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem28)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem29)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem30)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem24)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem31)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem32)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem14)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem15)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem33)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem34)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciCancelledCheckBox)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciCancelledReason)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem37)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem38)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNewClientButton)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem17)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciTypeSelectionGroup)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgAppointmentType)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.esiOR)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgNotesForCasualType)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem21)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem22)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.DxErrorProvider1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).BeginInit();
            this.SuspendLayout();
            // 
            // chkSendEmailReminder
            // 
            this.chkSendEmailReminder.Location = new System.Drawing.Point(24, 451);
            this.chkSendEmailReminder.Name = "chkSendEmailReminder";
            this.chkSendEmailReminder.Properties.Caption = "Email Reminder";
            this.chkSendEmailReminder.Size = new System.Drawing.Size(95, 19);
            this.chkSendEmailReminder.StyleController = this.LayoutControl1;
            this.chkSendEmailReminder.TabIndex = 0;
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.AutoScroll = false;
            this.LayoutControl1.Controls.Add(this.edStatus);
            this.LayoutControl1.Controls.Add(this.txtProviderNo);
            this.LayoutControl1.Controls.Add(this.edLabel);
            this.LayoutControl1.Controls.Add(this.meNotesCasual);
            this.LayoutControl1.Controls.Add(this.cboCancellationReason);
            this.LayoutControl1.Controls.Add(this.chkConfirmationLetterSent);
            this.LayoutControl1.Controls.Add(this.btnCancel);
            this.LayoutControl1.Controls.Add(this.chkAppointmentCancelled);
            this.LayoutControl1.Controls.Add(this.dteConfirmationLetterSentDate);
            this.LayoutControl1.Controls.Add(this.chkPhoneReminderSent);
            this.LayoutControl1.Controls.Add(this.chkPhoneReminder);
            this.LayoutControl1.Controls.Add(this.chkSMSRemindersSent);
            this.LayoutControl1.Controls.Add(this.chkSendSMSReminder);
            this.LayoutControl1.Controls.Add(this.picOutstandingBal);
            this.LayoutControl1.Controls.Add(this.btnOK);
            this.LayoutControl1.Controls.Add(this.txtAppointmentNotes);
            this.LayoutControl1.Controls.Add(this.chkEmailReminderSent);
            this.LayoutControl1.Controls.Add(this.ddReminder);
            this.LayoutControl1.Controls.Add(this.txtAppointmentsThisYear);
            this.LayoutControl1.Controls.Add(this.chkSendConfirmationLetter);
            this.LayoutControl1.Controls.Add(this.btnRecurrence);
            this.LayoutControl1.Controls.Add(this.chkSendEmailReminder);
            this.LayoutControl1.Controls.Add(this.dteAppointmentCreated);
            this.LayoutControl1.Controls.Add(this.cboAppointmentCreatedBy);
            this.LayoutControl1.Controls.Add(this.rgrpApptType);
            this.LayoutControl1.Controls.Add(this.txtReferralsRemaining);
            this.LayoutControl1.Controls.Add(this.picRedFlag);
            this.LayoutControl1.Controls.Add(this.cboPractitioner);
            this.LayoutControl1.Controls.Add(this.chkClientHasArrived);
            this.LayoutControl1.Controls.Add(this.grdConsultationType);
            this.LayoutControl1.Controls.Add(this.cboClients);
            this.LayoutControl1.Controls.Add(this.cboMeetings);
            this.LayoutControl1.Controls.Add(this.ddReferral);
            this.LayoutControl1.Controls.Add(this.btnNewClient);
            this.LayoutControl1.Controls.Add(this.dtStart);
            this.LayoutControl1.Controls.Add(this.checkAllDay);
            this.LayoutControl1.Controls.Add(this.timeStart);
            this.LayoutControl1.Controls.Add(this.chkReminder);
            this.LayoutControl1.Controls.Add(this.dtEnd);
            this.LayoutControl1.Controls.Add(this.timeEnd);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1033, 147, 320, 740);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(553, 592);
            this.LayoutControl1.TabIndex = 28;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // edStatus
            // 
            this.edStatus.Location = new System.Drawing.Point(133, 383);
            this.edStatus.Name = "edStatus";
            this.edStatus.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.edStatus.Size = new System.Drawing.Size(215, 20);
            this.edStatus.StyleController = this.LayoutControl1;
            this.edStatus.TabIndex = 37;
            // 
            // txtProviderNo
            // 
            this.txtProviderNo.Location = new System.Drawing.Point(360, 221);
            this.txtProviderNo.Name = "txtProviderNo";
            this.txtProviderNo.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtProviderNo.Properties.Appearance.ForeColor = System.Drawing.Color.DodgerBlue;
            this.txtProviderNo.Properties.Appearance.Options.UseFont = true;
            this.txtProviderNo.Properties.Appearance.Options.UseForeColor = true;
            this.txtProviderNo.Properties.Appearance.Options.UseTextOptions = true;
            this.txtProviderNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtProviderNo.Properties.ReadOnly = true;
            this.txtProviderNo.Size = new System.Drawing.Size(73, 20);
            this.txtProviderNo.StyleController = this.LayoutControl1;
            this.txtProviderNo.TabIndex = 36;
            this.txtProviderNo.ToolTip = "Referrer Provider Number";
            // 
            // edLabel
            // 
            this.edLabel.Location = new System.Drawing.Point(133, 331);
            this.edLabel.Name = "edLabel";
            this.edLabel.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.edLabel.Size = new System.Drawing.Size(300, 20);
            this.edLabel.StyleController = this.LayoutControl1;
            this.edLabel.TabIndex = 33;
            // 
            // meNotesCasual
            // 
            this.meNotesCasual.Location = new System.Drawing.Point(134, 109);
            this.meNotesCasual.Name = "meNotesCasual";
            this.meNotesCasual.Properties.NullValuePrompt = "Enter your notes here...";
            this.meNotesCasual.Properties.NullValuePromptShowForEmptyValue = true;
            this.meNotesCasual.Size = new System.Drawing.Size(299, 56);
            this.meNotesCasual.StyleController = this.LayoutControl1;
            this.meNotesCasual.TabIndex = 28;
            // 
            // cboCancellationReason
            // 
            this.cboCancellationReason.Enabled = false;
            this.cboCancellationReason.Location = new System.Drawing.Point(175, 558);
            this.cboCancellationReason.Name = "cboCancellationReason";
            this.cboCancellationReason.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboCancellationReason.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CancellationReasonGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CancellationReason_", "Name2")});
            this.cboCancellationReason.Properties.NullText = "";
            this.cboCancellationReason.Properties.NullValuePrompt = "Select Cancellation Reason...";
            this.cboCancellationReason.Properties.NullValuePromptShowForEmptyValue = true;
            this.cboCancellationReason.Size = new System.Drawing.Size(158, 20);
            this.cboCancellationReason.StyleController = this.LayoutControl1;
            this.cboCancellationReason.TabIndex = 18;
            // 
            // chkConfirmationLetterSent
            // 
            this.chkConfirmationLetterSent.Location = new System.Drawing.Point(173, 474);
            this.chkConfirmationLetterSent.Name = "chkConfirmationLetterSent";
            this.chkConfirmationLetterSent.Properties.Caption = "Confirmation Letter Printed";
            this.chkConfirmationLetterSent.Size = new System.Drawing.Size(155, 19);
            this.chkConfirmationLetterSent.StyleController = this.LayoutControl1;
            this.chkConfirmationLetterSent.TabIndex = 7;
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Image = ((System.Drawing.Image)(resources.GetObject("btnCancel.Image")));
            this.btnCancel.Location = new System.Drawing.Point(478, 558);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(63, 22);
            this.btnCancel.StyleController = this.LayoutControl1;
            this.btnCancel.TabIndex = 20;
            this.btnCancel.Text = "Cancel";
            // 
            // chkAppointmentCancelled
            // 
            this.chkAppointmentCancelled.Location = new System.Drawing.Point(101, 558);
            this.chkAppointmentCancelled.Name = "chkAppointmentCancelled";
            this.chkAppointmentCancelled.Properties.Caption = "Cancelled";
            this.chkAppointmentCancelled.Size = new System.Drawing.Size(70, 19);
            this.chkAppointmentCancelled.StyleController = this.LayoutControl1;
            this.chkAppointmentCancelled.TabIndex = 17;
            // 
            // dteConfirmationLetterSentDate
            // 
            this.dteConfirmationLetterSentDate.EditValue = null;
            this.dteConfirmationLetterSentDate.Location = new System.Drawing.Point(397, 474);
            this.dteConfirmationLetterSentDate.Name = "dteConfirmationLetterSentDate";
            this.dteConfirmationLetterSentDate.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dteConfirmationLetterSentDate.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteConfirmationLetterSentDate.Size = new System.Drawing.Size(132, 20);
            this.dteConfirmationLetterSentDate.StyleController = this.LayoutControl1;
            this.dteConfirmationLetterSentDate.TabIndex = 9;
            // 
            // chkPhoneReminderSent
            // 
            this.chkPhoneReminderSent.Location = new System.Drawing.Point(332, 451);
            this.chkPhoneReminderSent.Name = "chkPhoneReminderSent";
            this.chkPhoneReminderSent.Properties.Caption = "Called";
            this.chkPhoneReminderSent.Size = new System.Drawing.Size(53, 19);
            this.chkPhoneReminderSent.StyleController = this.LayoutControl1;
            this.chkPhoneReminderSent.TabIndex = 3;
            // 
            // chkPhoneReminder
            // 
            this.chkPhoneReminder.Location = new System.Drawing.Point(173, 451);
            this.chkPhoneReminder.Name = "chkPhoneReminder";
            this.chkPhoneReminder.Properties.Caption = "Phone Reminder";
            this.chkPhoneReminder.Size = new System.Drawing.Size(155, 19);
            this.chkPhoneReminder.StyleController = this.LayoutControl1;
            this.chkPhoneReminder.TabIndex = 2;
            // 
            // chkSMSRemindersSent
            // 
            this.chkSMSRemindersSent.Location = new System.Drawing.Point(484, 451);
            this.chkSMSRemindersSent.Name = "chkSMSRemindersSent";
            this.chkSMSRemindersSent.Properties.Caption = "Sent";
            this.chkSMSRemindersSent.Size = new System.Drawing.Size(45, 19);
            this.chkSMSRemindersSent.StyleController = this.LayoutControl1;
            this.chkSMSRemindersSent.TabIndex = 5;
            // 
            // chkSendSMSReminder
            // 
            this.chkSendSMSReminder.Location = new System.Drawing.Point(389, 451);
            this.chkSendSMSReminder.Name = "chkSendSMSReminder";
            this.chkSendSMSReminder.Properties.Caption = "SMS Reminder";
            this.chkSendSMSReminder.Size = new System.Drawing.Size(91, 19);
            this.chkSendSMSReminder.StyleController = this.LayoutControl1;
            this.chkSendSMSReminder.TabIndex = 4;
            // 
            // picOutstandingBal
            // 
            this.picOutstandingBal.Cursor = System.Windows.Forms.Cursors.Default;
            this.picOutstandingBal.EditValue = ((object)(resources.GetObject("picOutstandingBal.EditValue")));
            this.picOutstandingBal.Location = new System.Drawing.Point(412, 43);
            this.picOutstandingBal.Name = "picOutstandingBal";
            this.picOutstandingBal.Properties.ZoomAccelerationFactor = 1D;
            this.picOutstandingBal.Size = new System.Drawing.Size(21, 20);
            this.picOutstandingBal.StyleController = this.LayoutControl1;
            this.picOutstandingBal.TabIndex = 2;
            this.picOutstandingBal.Visible = false;
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOK.Image = ((System.Drawing.Image)(resources.GetObject("btnOK.Image")));
            this.btnOK.Location = new System.Drawing.Point(347, 558);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(117, 22);
            this.btnOK.StyleController = this.LayoutControl1;
            this.btnOK.TabIndex = 19;
            this.btnOK.Text = "OK";
            // 
            // txtAppointmentNotes
            // 
            this.txtAppointmentNotes.AllowDrop = true;
            this.txtAppointmentNotes.Location = new System.Drawing.Point(133, 357);
            this.txtAppointmentNotes.Name = "txtAppointmentNotes";
            this.txtAppointmentNotes.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.txtAppointmentNotes.Properties.PopupFormSize = new System.Drawing.Size(386, 150);
            this.txtAppointmentNotes.Properties.ShowIcon = false;
            this.txtAppointmentNotes.Size = new System.Drawing.Size(408, 20);
            this.txtAppointmentNotes.StyleController = this.LayoutControl1;
            this.txtAppointmentNotes.TabIndex = 10;
            // 
            // chkEmailReminderSent
            // 
            this.chkEmailReminderSent.Location = new System.Drawing.Point(123, 451);
            this.chkEmailReminderSent.Name = "chkEmailReminderSent";
            this.chkEmailReminderSent.Properties.Caption = "Sent";
            this.chkEmailReminderSent.Size = new System.Drawing.Size(46, 19);
            this.chkEmailReminderSent.StyleController = this.LayoutControl1;
            this.chkEmailReminderSent.TabIndex = 1;
            // 
            // ddReminder
            // 
            this.ddReminder.Enabled = false;
            this.ddReminder.Location = new System.Drawing.Point(437, 249);
            this.ddReminder.Name = "ddReminder";
            this.ddReminder.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddReminder.Properties.DisabledStateText = null;
            this.ddReminder.Properties.ShowEmptyItem = false;
            this.ddReminder.Size = new System.Drawing.Size(104, 20);
            this.ddReminder.StyleController = this.LayoutControl1;
            this.ddReminder.TabIndex = 25;
            // 
            // txtAppointmentsThisYear
            // 
            this.txtAppointmentsThisYear.Location = new System.Drawing.Point(437, 221);
            this.txtAppointmentsThisYear.Name = "txtAppointmentsThisYear";
            this.txtAppointmentsThisYear.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtAppointmentsThisYear.Properties.Appearance.ForeColor = System.Drawing.Color.DodgerBlue;
            this.txtAppointmentsThisYear.Properties.Appearance.Options.UseFont = true;
            this.txtAppointmentsThisYear.Properties.Appearance.Options.UseForeColor = true;
            this.txtAppointmentsThisYear.Properties.Appearance.Options.UseTextOptions = true;
            this.txtAppointmentsThisYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtAppointmentsThisYear.Properties.ReadOnly = true;
            this.txtAppointmentsThisYear.Size = new System.Drawing.Size(50, 20);
            this.txtAppointmentsThisYear.StyleController = this.LayoutControl1;
            this.txtAppointmentsThisYear.TabIndex = 27;
            this.txtAppointmentsThisYear.ToolTip = "Appointments this Year";
            // 
            // chkSendConfirmationLetter
            // 
            this.chkSendConfirmationLetter.Location = new System.Drawing.Point(24, 474);
            this.chkSendConfirmationLetter.Name = "chkSendConfirmationLetter";
            this.chkSendConfirmationLetter.Properties.Caption = "Send Confirmation Letter";
            this.chkSendConfirmationLetter.Size = new System.Drawing.Size(145, 19);
            this.chkSendConfirmationLetter.StyleController = this.LayoutControl1;
            this.chkSendConfirmationLetter.TabIndex = 6;
            // 
            // btnRecurrence
            // 
            this.btnRecurrence.Image = ((System.Drawing.Image)(resources.GetObject("btnRecurrence.Image")));
            this.btnRecurrence.Location = new System.Drawing.Point(12, 558);
            this.btnRecurrence.Name = "btnRecurrence";
            this.btnRecurrence.Size = new System.Drawing.Size(85, 22);
            this.btnRecurrence.StyleController = this.LayoutControl1;
            this.btnRecurrence.TabIndex = 16;
            this.btnRecurrence.Text = "Recurrence";
            // 
            // dteAppointmentCreated
            // 
            this.dteAppointmentCreated.EditValue = null;
            this.dteAppointmentCreated.Enabled = false;
            this.dteAppointmentCreated.Location = new System.Drawing.Point(133, 520);
            this.dteAppointmentCreated.Name = "dteAppointmentCreated";
            this.dteAppointmentCreated.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dteAppointmentCreated.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteAppointmentCreated.Size = new System.Drawing.Size(115, 20);
            this.dteAppointmentCreated.StyleController = this.LayoutControl1;
            this.dteAppointmentCreated.TabIndex = 14;
            // 
            // cboAppointmentCreatedBy
            // 
            this.cboAppointmentCreatedBy.Enabled = false;
            this.cboAppointmentCreatedBy.Location = new System.Drawing.Point(383, 520);
            this.cboAppointmentCreatedBy.Name = "cboAppointmentCreatedBy";
            this.cboAppointmentCreatedBy.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboAppointmentCreatedBy.Properties.NullText = "";
            this.cboAppointmentCreatedBy.Size = new System.Drawing.Size(158, 20);
            this.cboAppointmentCreatedBy.StyleController = this.LayoutControl1;
            this.cboAppointmentCreatedBy.TabIndex = 15;
            // 
            // rgrpApptType
            // 
            this.rgrpApptType.EditValue = 1;
            this.rgrpApptType.Location = new System.Drawing.Point(24, 43);
            this.rgrpApptType.Name = "rgrpApptType";
            this.rgrpApptType.Properties.Columns = 1;
            this.rgrpApptType.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Client"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Meeting"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Casual")});
            this.rgrpApptType.Size = new System.Drawing.Size(90, 122);
            this.rgrpApptType.StyleController = this.LayoutControl1;
            this.rgrpApptType.TabIndex = 0;
            this.rgrpApptType.TabStop = false;
            // 
            // txtReferralsRemaining
            // 
            this.txtReferralsRemaining.EditValue = "N/A";
            this.txtReferralsRemaining.Location = new System.Drawing.Point(491, 221);
            this.txtReferralsRemaining.Name = "txtReferralsRemaining";
            this.txtReferralsRemaining.Properties.Appearance.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold);
            this.txtReferralsRemaining.Properties.Appearance.ForeColor = System.Drawing.Color.DodgerBlue;
            this.txtReferralsRemaining.Properties.Appearance.Options.UseFont = true;
            this.txtReferralsRemaining.Properties.Appearance.Options.UseForeColor = true;
            this.txtReferralsRemaining.Properties.Appearance.Options.UseTextOptions = true;
            this.txtReferralsRemaining.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.txtReferralsRemaining.Properties.ReadOnly = true;
            this.txtReferralsRemaining.Size = new System.Drawing.Size(50, 20);
            this.txtReferralsRemaining.StyleController = this.LayoutControl1;
            this.txtReferralsRemaining.TabIndex = 3;
            this.txtReferralsRemaining.ToolTip = "Remaining Appointments";
            // 
            // picRedFlag
            // 
            this.picRedFlag.Cursor = System.Windows.Forms.Cursors.Default;
            this.picRedFlag.EditValue = ((object)(resources.GetObject("picRedFlag.EditValue")));
            this.picRedFlag.Location = new System.Drawing.Point(388, 43);
            this.picRedFlag.Name = "picRedFlag";
            this.picRedFlag.Properties.ZoomAccelerationFactor = 1D;
            this.picRedFlag.Size = new System.Drawing.Size(20, 20);
            this.picRedFlag.StyleController = this.LayoutControl1;
            this.picRedFlag.TabIndex = 2;
            this.picRedFlag.Visible = false;
            // 
            // cboPractitioner
            // 
            this.cboPractitioner.Location = new System.Drawing.Point(133, 305);
            this.cboPractitioner.Name = "cboPractitioner";
            this.cboPractitioner.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboPractitioner.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CalendarVisibilityPractitionerID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CalendarPractitionerFullName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.cboPractitioner.Properties.NullText = "";
            this.cboPractitioner.Properties.NullValuePrompt = "Select a Practitioner...";
            this.cboPractitioner.Properties.NullValuePromptShowForEmptyValue = true;
            this.cboPractitioner.Properties.ShowHeader = false;
            this.cboPractitioner.Size = new System.Drawing.Size(300, 20);
            this.cboPractitioner.StyleController = this.LayoutControl1;
            this.cboPractitioner.TabIndex = 8;
            // 
            // chkClientHasArrived
            // 
            this.chkClientHasArrived.Location = new System.Drawing.Point(422, 385);
            this.chkClientHasArrived.Name = "chkClientHasArrived";
            this.chkClientHasArrived.Properties.Caption = "Client Has Arrived";
            this.chkClientHasArrived.Size = new System.Drawing.Size(109, 19);
            this.chkClientHasArrived.StyleController = this.LayoutControl1;
            this.chkClientHasArrived.TabIndex = 13;
            this.chkClientHasArrived.Visible = false;
            // 
            // grdConsultationType
            // 
            this.grdConsultationType.EditValue = "";
            this.grdConsultationType.Location = new System.Drawing.Point(133, 193);
            this.grdConsultationType.Name = "grdConsultationType";
            this.grdConsultationType.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.grdConsultationType.Properties.ImmediatePopup = true;
            this.grdConsultationType.Properties.NullText = "";
            this.grdConsultationType.Properties.NullValuePrompt = "Select a Consultation Item...";
            this.grdConsultationType.Properties.NullValuePromptShowForEmptyValue = true;
            this.grdConsultationType.Properties.PopupFormMinSize = new System.Drawing.Size(385, 0);
            this.grdConsultationType.Properties.View = this.gvConsultationItems;
            this.grdConsultationType.Size = new System.Drawing.Size(300, 20);
            this.grdConsultationType.StyleController = this.LayoutControl1;
            this.grdConsultationType.TabIndex = 1;
            // 
            // gvConsultationItems
            // 
            this.gvConsultationItems.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colAccountName,
            this.colItemGUID,
            this.colItemCode,
            this.colItemDescription,
            this.colDefaultConsultationDuration,
            this.colAccountColour});
            this.gvConsultationItems.CustomizationFormBounds = new System.Drawing.Rectangle(1064, 402, 216, 178);
            this.gvConsultationItems.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.gvConsultationItems.GroupCount = 1;
            this.gvConsultationItems.Name = "gvConsultationItems";
            this.gvConsultationItems.OptionsBehavior.AllowIncrementalSearch = true;
            this.gvConsultationItems.OptionsBehavior.AutoExpandAllGroups = true;
            this.gvConsultationItems.OptionsBehavior.Editable = false;
            this.gvConsultationItems.OptionsCustomization.AllowFilter = false;
            this.gvConsultationItems.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gvConsultationItems.OptionsView.ShowAutoFilterRow = true;
            this.gvConsultationItems.OptionsView.ShowGroupPanel = false;
            this.gvConsultationItems.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] {
            new DevExpress.XtraGrid.Columns.GridColumnSortInfo(this.colAccountName, DevExpress.Data.ColumnSortOrder.Ascending),
            new DevExpress.XtraGrid.Columns.GridColumnSortInfo(this.colItemDescription, DevExpress.Data.ColumnSortOrder.Ascending)});
            // 
            // colAccountName
            // 
            this.colAccountName.Caption = "Category";
            this.colAccountName.FieldName = "AccountName";
            this.colAccountName.Name = "colAccountName";
            this.colAccountName.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText;
            // 
            // colItemGUID
            // 
            this.colItemGUID.Caption = "ItemGUID";
            this.colItemGUID.FieldName = "ItemGUID";
            this.colItemGUID.Name = "colItemGUID";
            // 
            // colItemCode
            // 
            this.colItemCode.Caption = "Item Code";
            this.colItemCode.FieldName = "ItemCode";
            this.colItemCode.Name = "colItemCode";
            this.colItemCode.Visible = true;
            this.colItemCode.VisibleIndex = 0;
            // 
            // colItemDescription
            // 
            this.colItemDescription.Caption = "Description";
            this.colItemDescription.FieldName = "ItemDescription";
            this.colItemDescription.Name = "colItemDescription";
            this.colItemDescription.Visible = true;
            this.colItemDescription.VisibleIndex = 1;
            // 
            // colDefaultConsultationDuration
            // 
            this.colDefaultConsultationDuration.Caption = "Default Duration";
            this.colDefaultConsultationDuration.FieldName = "DefaultConsultationDuration";
            this.colDefaultConsultationDuration.Name = "colDefaultConsultationDuration";
            this.colDefaultConsultationDuration.Visible = true;
            this.colDefaultConsultationDuration.VisibleIndex = 2;
            // 
            // colAccountColour
            // 
            this.colAccountColour.Caption = "AccountColour";
            this.colAccountColour.FieldName = "AccountColour";
            this.colAccountColour.Name = "colAccountColour";
            // 
            // cboClients
            // 
            this.cboClients.Location = new System.Drawing.Point(134, 43);
            this.cboClients.Name = "cboClients";
            this.cboClients.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboClients.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("RedFlag", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("RedFlagNote", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("DateOfBirth", "DOB", 20, DevExpress.Utils.FormatType.DateTime, "d", true, DevExpress.Utils.HorzAlignment.Default)});
            this.cboClients.Properties.NullText = "";
            this.cboClients.Properties.NullValuePrompt = "Select a Client...";
            this.cboClients.Properties.NullValuePromptShowForEmptyValue = true;
            this.cboClients.Properties.ShowHeader = false;
            this.cboClients.Size = new System.Drawing.Size(240, 20);
            this.cboClients.StyleController = this.LayoutControl1;
            this.cboClients.TabIndex = 0;
            // 
            // cboMeetings
            // 
            this.cboMeetings.Enabled = false;
            this.cboMeetings.Location = new System.Drawing.Point(134, 85);
            this.cboMeetings.Name = "cboMeetings";
            this.cboMeetings.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboMeetings.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.cboMeetings.Properties.NullText = "";
            this.cboMeetings.Properties.NullValuePrompt = "Select a Meeting Type...";
            this.cboMeetings.Properties.NullValuePromptShowForEmptyValue = true;
            this.cboMeetings.Properties.ShowHeader = false;
            this.cboMeetings.Size = new System.Drawing.Size(240, 20);
            this.cboMeetings.StyleController = this.LayoutControl1;
            this.cboMeetings.TabIndex = 1;
            // 
            // ddReferral
            // 
            this.ddReferral.Location = new System.Drawing.Point(133, 221);
            this.ddReferral.Name = "ddReferral";
            this.ddReferral.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
            toolTipTitleItem1.Text = "Clear Referral";
            toolTipItem1.LeftIndent = 6;
            toolTipItem1.Text = "Clear the currently selected Referral.";
            superToolTip1.Items.Add(toolTipTitleItem1);
            superToolTip1.Items.Add(toolTipItem1);
            this.ddReferral.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo),
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "Clear Referral box", null, superToolTip1, true),
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)});
            this.ddReferral.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("This", "Referral", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferrersReferrerFullName", 100, "Referrer"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferrersReferrerProviderID", "ProviderID"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralDate", "Date", 70, DevExpress.Utils.FormatType.DateTime, "d", true, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralDurationNoOfVisits", "Total Visits"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("EAPReferralQtyUsed", "Used"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("EAPReferralNumber", 50, "Referral No"),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("IsCurrentReferral", "Current Referral", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default)});
            this.ddReferral.Properties.ContextMenuStrip = this.mnuReferral;
            this.ddReferral.Properties.NullText = "";
            this.ddReferral.Properties.NullValuePrompt = "(No Referral)";
            this.ddReferral.Properties.NullValuePromptShowForEmptyValue = true;
            this.ddReferral.Properties.PopupFormMinSize = new System.Drawing.Size(200, 0);
            this.ddReferral.Properties.PopupWidth = 300;
            this.ddReferral.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard;
            this.ddReferral.Size = new System.Drawing.Size(223, 20);
            this.ddReferral.StyleController = this.LayoutControl1;
            this.ddReferral.TabIndex = 2;
            // 
            // mnuReferral
            // 
            this.mnuReferral.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.mnuitmSetCurrentReferral});
            this.mnuReferral.Name = "mnuReferral";
            this.mnuReferral.Size = new System.Drawing.Size(191, 26);
            // 
            // mnuitmSetCurrentReferral
            // 
            this.mnuitmSetCurrentReferral.Name = "mnuitmSetCurrentReferral";
            this.mnuitmSetCurrentReferral.Size = new System.Drawing.Size(190, 22);
            this.mnuitmSetCurrentReferral.Text = "Set as Current Referral";
            this.mnuitmSetCurrentReferral.ToolTipText = "Set the Current Referral for this Client to the selected value";
            // 
            // btnNewClient
            // 
            this.btnNewClient.Image = ((System.Drawing.Image)(resources.GetObject("btnNewClient.Image")));
            this.btnNewClient.Location = new System.Drawing.Point(459, 12);
            this.btnNewClient.Name = "btnNewClient";
            this.btnNewClient.Size = new System.Drawing.Size(82, 22);
            this.btnNewClient.StyleController = this.LayoutControl1;
            this.btnNewClient.TabIndex = 21;
            this.btnNewClient.TabStop = false;
            this.btnNewClient.Text = "New Client";
            // 
            // dtStart
            // 
            this.dtStart.EditValue = null;
            this.dtStart.Location = new System.Drawing.Point(133, 249);
            this.dtStart.Name = "dtStart";
            this.dtStart.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dtStart.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dtStart.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret;
            this.dtStart.Size = new System.Drawing.Size(127, 20);
            this.dtStart.StyleController = this.LayoutControl1;
            this.dtStart.TabIndex = 4;
            // 
            // checkAllDay
            // 
            this.checkAllDay.Location = new System.Drawing.Point(352, 385);
            this.checkAllDay.Name = "checkAllDay";
            this.checkAllDay.Properties.Caption = "All Day";
            this.checkAllDay.Size = new System.Drawing.Size(66, 19);
            this.checkAllDay.StyleController = this.LayoutControl1;
            this.checkAllDay.TabIndex = 12;
            // 
            // timeStart
            // 
            this.timeStart.EditValue = new System.DateTime(2006, 6, 3, 0, 0, 0, 0);
            this.timeStart.Location = new System.Drawing.Point(274, 249);
            this.timeStart.Name = "timeStart";
            this.timeStart.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.timeStart.Properties.DisplayFormat.FormatString = "h:mm tt";
            this.timeStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeStart.Properties.EditFormat.FormatString = "h:mm tt";
            this.timeStart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeStart.Properties.Mask.EditMask = "h:mm tt";
            this.timeStart.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.timeStart.Size = new System.Drawing.Size(71, 20);
            this.timeStart.StyleController = this.LayoutControl1;
            this.timeStart.TabIndex = 5;
            // 
            // chkReminder
            // 
            this.chkReminder.Location = new System.Drawing.Point(359, 249);
            this.chkReminder.Name = "chkReminder";
            this.chkReminder.Properties.Caption = "Reminder";
            this.chkReminder.Size = new System.Drawing.Size(74, 19);
            this.chkReminder.StyleController = this.LayoutControl1;
            this.chkReminder.TabIndex = 26;
            // 
            // dtEnd
            // 
            this.dtEnd.EditValue = null;
            this.dtEnd.Location = new System.Drawing.Point(133, 277);
            this.dtEnd.Name = "dtEnd";
            this.dtEnd.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dtEnd.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dtEnd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret;
            this.dtEnd.Size = new System.Drawing.Size(127, 20);
            this.dtEnd.StyleController = this.LayoutControl1;
            this.dtEnd.TabIndex = 6;
            // 
            // timeEnd
            // 
            this.timeEnd.EditValue = new System.DateTime(2006, 6, 3, 0, 0, 0, 0);
            this.timeEnd.Location = new System.Drawing.Point(274, 277);
            this.timeEnd.Name = "timeEnd";
            this.timeEnd.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.timeEnd.Properties.DisplayFormat.FormatString = "h:mm tt";
            this.timeEnd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeEnd.Properties.EditFormat.FormatString = "h:mm tt";
            this.timeEnd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeEnd.Properties.Mask.EditMask = "h:mm tt";
            this.timeEnd.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.timeEnd.Size = new System.Drawing.Size(71, 20);
            this.timeEnd.StyleController = this.LayoutControl1;
            this.timeEnd.TabIndex = 7;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.lcgAppointmentDetails,
            this.EmptySpaceItem2,
            this.lcgReminders,
            this.EmptySpaceItem8,
            this.EmptySpaceItem13,
            this.LayoutControlItem32,
            this.EmptySpaceItem14,
            this.EmptySpaceItem15,
            this.LayoutControlItem33,
            this.LayoutControlItem34,
            this.lciCancelledCheckBox,
            this.lciCancelledReason,
            this.LayoutControlItem37,
            this.LayoutControlItem38,
            this.EmptySpaceItem1,
            this.EmptySpaceItem3,
            this.lciNewClientButton,
            this.EmptySpaceItem17,
            this.LayoutControlGroup2,
            this.LayoutControlItem21,
            this.LayoutControlItem22,
            this.EmptySpaceItem10,
            this.LayoutControlItem9});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(553, 592);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // lcgAppointmentDetails
            // 
            this.lcgAppointmentDetails.CustomizationFormText = "Appointment Details";
            this.lcgAppointmentDetails.GroupBordersVisible = false;
            this.lcgAppointmentDetails.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.lciConsultationType,
            this.LayoutControlItem13,
            this.LayoutControlItem12,
            this.lciEnd,
            this.LayoutControlItem14,
            this.lciPractitioner,
            this.EmptySpaceItem11,
            this.EmptySpaceItem9,
            this.lciStart,
            this.LayoutControlItem16,
            this.EmptySpaceItem12,
            this.EmptySpaceItem18,
            this.lcgReferrals,
            this.lciNotes,
            this.LayoutControlItem1,
            this.EmptySpaceItem16});
            this.lcgAppointmentDetails.Location = new System.Drawing.Point(0, 179);
            this.lcgAppointmentDetails.Name = "lcgAppointmentDetails";
            this.lcgAppointmentDetails.Size = new System.Drawing.Size(533, 192);
            this.lcgAppointmentDetails.Text = "Appointment Details";
            // 
            // lciConsultationType
            // 
            this.lciConsultationType.Control = this.grdConsultationType;
            this.lciConsultationType.CustomizationFormText = "Consultation Type";
            this.lciConsultationType.Location = new System.Drawing.Point(0, 0);
            this.lciConsultationType.Name = "lciConsultationType";
            this.lciConsultationType.Size = new System.Drawing.Size(425, 28);
            this.lciConsultationType.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciConsultationType.Text = "Consultation Type";
            this.lciConsultationType.TextSize = new System.Drawing.Size(118, 13);
            // 
            // LayoutControlItem13
            // 
            this.LayoutControlItem13.Control = this.chkReminder;
            this.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13";
            this.LayoutControlItem13.Location = new System.Drawing.Point(347, 56);
            this.LayoutControlItem13.Name = "LayoutControlItem13";
            this.LayoutControlItem13.Size = new System.Drawing.Size(78, 28);
            this.LayoutControlItem13.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem13.TextVisible = false;
            // 
            // LayoutControlItem12
            // 
            this.LayoutControlItem12.Control = this.timeStart;
            this.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12";
            this.LayoutControlItem12.Location = new System.Drawing.Point(262, 56);
            this.LayoutControlItem12.MaxSize = new System.Drawing.Size(75, 28);
            this.LayoutControlItem12.MinSize = new System.Drawing.Size(75, 28);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.Size = new System.Drawing.Size(75, 28);
            this.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem12.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem12.TextVisible = false;
            // 
            // lciEnd
            // 
            this.lciEnd.Control = this.dtEnd;
            this.lciEnd.CustomizationFormText = "End Time";
            this.lciEnd.Location = new System.Drawing.Point(0, 84);
            this.lciEnd.MaxSize = new System.Drawing.Size(252, 28);
            this.lciEnd.MinSize = new System.Drawing.Size(252, 28);
            this.lciEnd.Name = "lciEnd";
            this.lciEnd.Size = new System.Drawing.Size(252, 28);
            this.lciEnd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciEnd.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciEnd.Text = "End Time";
            this.lciEnd.TextSize = new System.Drawing.Size(118, 13);
            // 
            // LayoutControlItem14
            // 
            this.LayoutControlItem14.Control = this.ddReminder;
            this.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14";
            this.LayoutControlItem14.Location = new System.Drawing.Point(425, 56);
            this.LayoutControlItem14.MaxSize = new System.Drawing.Size(108, 28);
            this.LayoutControlItem14.MinSize = new System.Drawing.Size(108, 28);
            this.LayoutControlItem14.Name = "LayoutControlItem14";
            this.LayoutControlItem14.Size = new System.Drawing.Size(108, 28);
            this.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem14.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem14.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem14.TextVisible = false;
            // 
            // lciPractitioner
            // 
            this.lciPractitioner.Control = this.cboPractitioner;
            this.lciPractitioner.CustomizationFormText = "Practitioner";
            this.lciPractitioner.Location = new System.Drawing.Point(0, 112);
            this.lciPractitioner.Name = "lciPractitioner";
            this.lciPractitioner.Size = new System.Drawing.Size(425, 28);
            this.lciPractitioner.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciPractitioner.Text = "Practitioner";
            this.lciPractitioner.TextSize = new System.Drawing.Size(118, 13);
            // 
            // EmptySpaceItem11
            // 
            this.EmptySpaceItem11.AllowHotTrack = false;
            this.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11";
            this.EmptySpaceItem11.Location = new System.Drawing.Point(252, 56);
            this.EmptySpaceItem11.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem11.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem11.Name = "EmptySpaceItem11";
            this.EmptySpaceItem11.Size = new System.Drawing.Size(10, 56);
            this.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem11.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.EmptySpaceItem11.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem9
            // 
            this.EmptySpaceItem9.AllowHotTrack = false;
            this.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9";
            this.EmptySpaceItem9.Location = new System.Drawing.Point(337, 56);
            this.EmptySpaceItem9.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem9.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem9.Name = "EmptySpaceItem9";
            this.EmptySpaceItem9.Size = new System.Drawing.Size(10, 28);
            this.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem9.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.EmptySpaceItem9.TextSize = new System.Drawing.Size(0, 0);
            // 
            // lciStart
            // 
            this.lciStart.Control = this.dtStart;
            this.lciStart.CustomizationFormText = "Start TIme";
            this.lciStart.Location = new System.Drawing.Point(0, 56);
            this.lciStart.MaxSize = new System.Drawing.Size(252, 28);
            this.lciStart.MinSize = new System.Drawing.Size(252, 28);
            this.lciStart.Name = "lciStart";
            this.lciStart.Size = new System.Drawing.Size(252, 28);
            this.lciStart.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciStart.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciStart.Text = "Start Time";
            this.lciStart.TextSize = new System.Drawing.Size(118, 13);
            // 
            // LayoutControlItem16
            // 
            this.LayoutControlItem16.Control = this.timeEnd;
            this.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16";
            this.LayoutControlItem16.Location = new System.Drawing.Point(262, 84);
            this.LayoutControlItem16.MaxSize = new System.Drawing.Size(75, 28);
            this.LayoutControlItem16.MinSize = new System.Drawing.Size(75, 28);
            this.LayoutControlItem16.Name = "LayoutControlItem16";
            this.LayoutControlItem16.Size = new System.Drawing.Size(75, 28);
            this.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem16.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem16.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem16.TextVisible = false;
            // 
            // EmptySpaceItem12
            // 
            this.EmptySpaceItem12.AllowHotTrack = false;
            this.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12";
            this.EmptySpaceItem12.Location = new System.Drawing.Point(425, 0);
            this.EmptySpaceItem12.MaxSize = new System.Drawing.Size(108, 0);
            this.EmptySpaceItem12.MinSize = new System.Drawing.Size(108, 10);
            this.EmptySpaceItem12.Name = "EmptySpaceItem12";
            this.EmptySpaceItem12.Size = new System.Drawing.Size(108, 28);
            this.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem12.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem18
            // 
            this.EmptySpaceItem18.AllowHotTrack = false;
            this.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18";
            this.EmptySpaceItem18.Location = new System.Drawing.Point(337, 84);
            this.EmptySpaceItem18.Name = "EmptySpaceItem18";
            this.EmptySpaceItem18.Size = new System.Drawing.Size(196, 28);
            this.EmptySpaceItem18.TextSize = new System.Drawing.Size(0, 0);
            // 
            // lcgReferrals
            // 
            this.lcgReferrals.CustomizationFormText = "lcgReferrals";
            this.lcgReferrals.GroupBordersVisible = false;
            this.lcgReferrals.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.lciReferral,
            this.lciReferralThisYear,
            this.lciReferralRemaining,
            this.LayoutControlItem8});
            this.lcgReferrals.Location = new System.Drawing.Point(0, 28);
            this.lcgReferrals.Name = "lcgReferrals";
            this.lcgReferrals.Size = new System.Drawing.Size(533, 28);
            // 
            // lciReferral
            // 
            this.lciReferral.Control = this.ddReferral;
            this.lciReferral.CustomizationFormText = "Referral";
            this.lciReferral.Location = new System.Drawing.Point(0, 0);
            this.lciReferral.MinSize = new System.Drawing.Size(175, 28);
            this.lciReferral.Name = "lciReferral";
            this.lciReferral.Size = new System.Drawing.Size(348, 28);
            this.lciReferral.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciReferral.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciReferral.Text = "Referral";
            this.lciReferral.TextSize = new System.Drawing.Size(118, 13);
            // 
            // lciReferralThisYear
            // 
            this.lciReferralThisYear.Control = this.txtAppointmentsThisYear;
            this.lciReferralThisYear.CustomizationFormText = "LayoutControlItem9";
            this.lciReferralThisYear.Location = new System.Drawing.Point(425, 0);
            this.lciReferralThisYear.Name = "lciReferralThisYear";
            this.lciReferralThisYear.Size = new System.Drawing.Size(54, 28);
            this.lciReferralThisYear.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciReferralThisYear.TextSize = new System.Drawing.Size(0, 0);
            this.lciReferralThisYear.TextVisible = false;
            // 
            // lciReferralRemaining
            // 
            this.lciReferralRemaining.Control = this.txtReferralsRemaining;
            this.lciReferralRemaining.CustomizationFormText = "LayoutControlItem10";
            this.lciReferralRemaining.Location = new System.Drawing.Point(479, 0);
            this.lciReferralRemaining.Name = "lciReferralRemaining";
            this.lciReferralRemaining.Size = new System.Drawing.Size(54, 28);
            this.lciReferralRemaining.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciReferralRemaining.TextSize = new System.Drawing.Size(0, 0);
            this.lciReferralRemaining.TextVisible = false;
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.txtProviderNo;
            this.LayoutControlItem8.Location = new System.Drawing.Point(348, 0);
            this.LayoutControlItem8.MinSize = new System.Drawing.Size(54, 24);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(77, 28);
            this.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem8.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            // 
            // lciNotes
            // 
            this.lciNotes.Control = this.txtAppointmentNotes;
            this.lciNotes.CustomizationFormText = "Notes";
            this.lciNotes.Location = new System.Drawing.Point(0, 164);
            this.lciNotes.Name = "lciNotes";
            this.lciNotes.Size = new System.Drawing.Size(533, 28);
            this.lciNotes.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.lciNotes.Text = "Notes";
            this.lciNotes.TextSize = new System.Drawing.Size(118, 13);
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.edLabel;
            this.LayoutControlItem1.CustomizationFormText = "Location";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 140);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(425, 24);
            this.LayoutControlItem1.Text = "Location";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(118, 13);
            // 
            // EmptySpaceItem16
            // 
            this.EmptySpaceItem16.AllowHotTrack = false;
            this.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16";
            this.EmptySpaceItem16.Location = new System.Drawing.Point(425, 112);
            this.EmptySpaceItem16.MaxSize = new System.Drawing.Size(108, 0);
            this.EmptySpaceItem16.MinSize = new System.Drawing.Size(108, 10);
            this.EmptySpaceItem16.Name = "EmptySpaceItem16";
            this.EmptySpaceItem16.Size = new System.Drawing.Size(108, 52);
            this.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem16.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 169);
            this.EmptySpaceItem2.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem2.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(437, 10);
            this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // lcgReminders
            // 
            this.lcgReminders.CustomizationFormText = "Reminders";
            this.lcgReminders.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem23,
            this.LayoutControlItem25,
            this.LayoutControlItem26,
            this.LayoutControlItem27,
            this.LayoutControlItem28,
            this.LayoutControlItem29,
            this.LayoutControlItem30,
            this.LayoutControlItem24,
            this.LayoutControlItem31});
            this.lcgReminders.Location = new System.Drawing.Point(0, 408);
            this.lcgReminders.Name = "lcgReminders";
            this.lcgReminders.Size = new System.Drawing.Size(533, 90);
            this.lcgReminders.Text = "Reminders";
            // 
            // LayoutControlItem23
            // 
            this.LayoutControlItem23.Control = this.chkSendEmailReminder;
            this.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23";
            this.LayoutControlItem23.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem23.Name = "LayoutControlItem23";
            this.LayoutControlItem23.Size = new System.Drawing.Size(99, 23);
            this.LayoutControlItem23.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem23.TextVisible = false;
            // 
            // LayoutControlItem25
            // 
            this.LayoutControlItem25.Control = this.chkEmailReminderSent;
            this.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25";
            this.LayoutControlItem25.Location = new System.Drawing.Point(99, 0);
            this.LayoutControlItem25.Name = "LayoutControlItem25";
            this.LayoutControlItem25.Size = new System.Drawing.Size(50, 23);
            this.LayoutControlItem25.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem25.TextVisible = false;
            // 
            // LayoutControlItem26
            // 
            this.LayoutControlItem26.Control = this.chkPhoneReminder;
            this.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26";
            this.LayoutControlItem26.Location = new System.Drawing.Point(149, 0);
            this.LayoutControlItem26.Name = "LayoutControlItem26";
            this.LayoutControlItem26.Size = new System.Drawing.Size(159, 23);
            this.LayoutControlItem26.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem26.TextVisible = false;
            // 
            // LayoutControlItem27
            // 
            this.LayoutControlItem27.Control = this.chkPhoneReminderSent;
            this.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27";
            this.LayoutControlItem27.Location = new System.Drawing.Point(308, 0);
            this.LayoutControlItem27.Name = "LayoutControlItem27";
            this.LayoutControlItem27.Size = new System.Drawing.Size(57, 23);
            this.LayoutControlItem27.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem27.TextVisible = false;
            // 
            // LayoutControlItem28
            // 
            this.LayoutControlItem28.Control = this.chkSendSMSReminder;
            this.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28";
            this.LayoutControlItem28.Location = new System.Drawing.Point(365, 0);
            this.LayoutControlItem28.Name = "LayoutControlItem28";
            this.LayoutControlItem28.Size = new System.Drawing.Size(95, 23);
            this.LayoutControlItem28.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem28.TextVisible = false;
            // 
            // LayoutControlItem29
            // 
            this.LayoutControlItem29.Control = this.chkSMSRemindersSent;
            this.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29";
            this.LayoutControlItem29.Location = new System.Drawing.Point(460, 0);
            this.LayoutControlItem29.Name = "LayoutControlItem29";
            this.LayoutControlItem29.Size = new System.Drawing.Size(49, 23);
            this.LayoutControlItem29.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem29.TextVisible = false;
            // 
            // LayoutControlItem30
            // 
            this.LayoutControlItem30.Control = this.chkConfirmationLetterSent;
            this.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30";
            this.LayoutControlItem30.Location = new System.Drawing.Point(149, 23);
            this.LayoutControlItem30.Name = "LayoutControlItem30";
            this.LayoutControlItem30.Size = new System.Drawing.Size(159, 24);
            this.LayoutControlItem30.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem30.TextVisible = false;
            // 
            // LayoutControlItem24
            // 
            this.LayoutControlItem24.Control = this.chkSendConfirmationLetter;
            this.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24";
            this.LayoutControlItem24.Location = new System.Drawing.Point(0, 23);
            this.LayoutControlItem24.Name = "LayoutControlItem24";
            this.LayoutControlItem24.Size = new System.Drawing.Size(149, 24);
            this.LayoutControlItem24.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem24.TextVisible = false;
            // 
            // LayoutControlItem31
            // 
            this.LayoutControlItem31.Control = this.dteConfirmationLetterSentDate;
            this.LayoutControlItem31.CustomizationFormText = "Date Printed";
            this.LayoutControlItem31.Location = new System.Drawing.Point(308, 23);
            this.LayoutControlItem31.Name = "LayoutControlItem31";
            this.LayoutControlItem31.Size = new System.Drawing.Size(201, 24);
            this.LayoutControlItem31.Text = "Date Printed";
            this.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem31.TextSize = new System.Drawing.Size(60, 13);
            this.LayoutControlItem31.TextToControlDistance = 5;
            // 
            // EmptySpaceItem8
            // 
            this.EmptySpaceItem8.AllowHotTrack = false;
            this.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8";
            this.EmptySpaceItem8.Location = new System.Drawing.Point(0, 398);
            this.EmptySpaceItem8.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem8.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem8.Name = "EmptySpaceItem8";
            this.EmptySpaceItem8.Size = new System.Drawing.Size(533, 10);
            this.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem8.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem13
            // 
            this.EmptySpaceItem13.AllowHotTrack = false;
            this.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13";
            this.EmptySpaceItem13.Location = new System.Drawing.Point(240, 508);
            this.EmptySpaceItem13.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem13.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem13.Name = "EmptySpaceItem13";
            this.EmptySpaceItem13.Size = new System.Drawing.Size(10, 24);
            this.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem13.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem32
            // 
            this.LayoutControlItem32.Control = this.dteAppointmentCreated;
            this.LayoutControlItem32.CustomizationFormText = "Appointment Created";
            this.LayoutControlItem32.Location = new System.Drawing.Point(0, 508);
            this.LayoutControlItem32.Name = "LayoutControlItem32";
            this.LayoutControlItem32.Size = new System.Drawing.Size(240, 24);
            this.LayoutControlItem32.Text = "Appointment Created";
            this.LayoutControlItem32.TextSize = new System.Drawing.Size(118, 13);
            // 
            // EmptySpaceItem14
            // 
            this.EmptySpaceItem14.AllowHotTrack = false;
            this.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14";
            this.EmptySpaceItem14.Location = new System.Drawing.Point(0, 498);
            this.EmptySpaceItem14.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem14.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem14.Name = "EmptySpaceItem14";
            this.EmptySpaceItem14.Size = new System.Drawing.Size(533, 10);
            this.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem14.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem15
            // 
            this.EmptySpaceItem15.AllowHotTrack = false;
            this.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15";
            this.EmptySpaceItem15.Location = new System.Drawing.Point(0, 532);
            this.EmptySpaceItem15.Name = "EmptySpaceItem15";
            this.EmptySpaceItem15.Size = new System.Drawing.Size(533, 14);
            this.EmptySpaceItem15.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem33
            // 
            this.LayoutControlItem33.Control = this.cboAppointmentCreatedBy;
            this.LayoutControlItem33.CustomizationFormText = "Appointment Created By";
            this.LayoutControlItem33.Location = new System.Drawing.Point(250, 508);
            this.LayoutControlItem33.Name = "LayoutControlItem33";
            this.LayoutControlItem33.Size = new System.Drawing.Size(283, 24);
            this.LayoutControlItem33.Text = "Appointment Created By";
            this.LayoutControlItem33.TextSize = new System.Drawing.Size(118, 13);
            // 
            // LayoutControlItem34
            // 
            this.LayoutControlItem34.Control = this.btnRecurrence;
            this.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34";
            this.LayoutControlItem34.Location = new System.Drawing.Point(0, 546);
            this.LayoutControlItem34.MaxSize = new System.Drawing.Size(89, 26);
            this.LayoutControlItem34.MinSize = new System.Drawing.Size(89, 26);
            this.LayoutControlItem34.Name = "LayoutControlItem34";
            this.LayoutControlItem34.Size = new System.Drawing.Size(89, 26);
            this.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem34.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem34.TextVisible = false;
            // 
            // lciCancelledCheckBox
            // 
            this.lciCancelledCheckBox.Control = this.chkAppointmentCancelled;
            this.lciCancelledCheckBox.CustomizationFormText = "LayoutControlItem35";
            this.lciCancelledCheckBox.Location = new System.Drawing.Point(89, 546);
            this.lciCancelledCheckBox.MaxSize = new System.Drawing.Size(74, 23);
            this.lciCancelledCheckBox.MinSize = new System.Drawing.Size(74, 23);
            this.lciCancelledCheckBox.Name = "lciCancelledCheckBox";
            this.lciCancelledCheckBox.Size = new System.Drawing.Size(74, 26);
            this.lciCancelledCheckBox.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciCancelledCheckBox.TextSize = new System.Drawing.Size(0, 0);
            this.lciCancelledCheckBox.TextVisible = false;
            // 
            // lciCancelledReason
            // 
            this.lciCancelledReason.Control = this.cboCancellationReason;
            this.lciCancelledReason.CustomizationFormText = "LayoutControlItem36";
            this.lciCancelledReason.Location = new System.Drawing.Point(163, 546);
            this.lciCancelledReason.Name = "lciCancelledReason";
            this.lciCancelledReason.Size = new System.Drawing.Size(162, 26);
            this.lciCancelledReason.TextSize = new System.Drawing.Size(0, 0);
            this.lciCancelledReason.TextVisible = false;
            // 
            // LayoutControlItem37
            // 
            this.LayoutControlItem37.Control = this.btnOK;
            this.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37";
            this.LayoutControlItem37.Location = new System.Drawing.Point(335, 546);
            this.LayoutControlItem37.Name = "LayoutControlItem37";
            this.LayoutControlItem37.Size = new System.Drawing.Size(121, 26);
            this.LayoutControlItem37.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem37.TextVisible = false;
            // 
            // LayoutControlItem38
            // 
            this.LayoutControlItem38.Control = this.btnCancel;
            this.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38";
            this.LayoutControlItem38.Location = new System.Drawing.Point(466, 546);
            this.LayoutControlItem38.Name = "LayoutControlItem38";
            this.LayoutControlItem38.Size = new System.Drawing.Size(67, 26);
            this.LayoutControlItem38.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem38.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(325, 546);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(10, 26);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(456, 546);
            this.EmptySpaceItem3.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem3.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(10, 26);
            this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // lciNewClientButton
            // 
            this.lciNewClientButton.Control = this.btnNewClient;
            this.lciNewClientButton.CustomizationFormText = "LayoutControlItem1";
            this.lciNewClientButton.Location = new System.Drawing.Point(447, 0);
            this.lciNewClientButton.Name = "lciNewClientButton";
            this.lciNewClientButton.Size = new System.Drawing.Size(86, 179);
            this.lciNewClientButton.TextSize = new System.Drawing.Size(0, 0);
            this.lciNewClientButton.TextVisible = false;
            // 
            // EmptySpaceItem17
            // 
            this.EmptySpaceItem17.AllowHotTrack = false;
            this.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17";
            this.EmptySpaceItem17.Location = new System.Drawing.Point(437, 0);
            this.EmptySpaceItem17.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem17.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem17.Name = "EmptySpaceItem17";
            this.EmptySpaceItem17.Size = new System.Drawing.Size(10, 179);
            this.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem17.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.CustomizationFormText = "Select the Appointment Type";
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.lciTypeSelectionGroup,
            this.lcgAppointmentType,
            this.EmptySpaceItem4,
            this.lcgNotesForCasualType});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.Size = new System.Drawing.Size(437, 169);
            this.LayoutControlGroup2.Text = "Select the Appointment Type";
            // 
            // lciTypeSelectionGroup
            // 
            this.lciTypeSelectionGroup.Control = this.rgrpApptType;
            this.lciTypeSelectionGroup.CustomizationFormText = "LayoutControlItem2";
            this.lciTypeSelectionGroup.Location = new System.Drawing.Point(0, 0);
            this.lciTypeSelectionGroup.MaxSize = new System.Drawing.Size(94, 0);
            this.lciTypeSelectionGroup.MinSize = new System.Drawing.Size(94, 44);
            this.lciTypeSelectionGroup.Name = "lciTypeSelectionGroup";
            this.lciTypeSelectionGroup.Size = new System.Drawing.Size(94, 126);
            this.lciTypeSelectionGroup.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciTypeSelectionGroup.TextSize = new System.Drawing.Size(0, 0);
            this.lciTypeSelectionGroup.TextVisible = false;
            // 
            // lcgAppointmentType
            // 
            this.lcgAppointmentType.CustomizationFormText = "Appointment Options";
            this.lcgAppointmentType.GroupBordersVisible = false;
            this.lcgAppointmentType.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem4,
            this.LayoutControlItem3,
            this.esiOR,
            this.LayoutControlItem5,
            this.LayoutControlItem6,
            this.EmptySpaceItem5,
            this.EmptySpaceItem6});
            this.lcgAppointmentType.Location = new System.Drawing.Point(110, 0);
            this.lcgAppointmentType.Name = "lcgAppointmentType";
            this.lcgAppointmentType.Size = new System.Drawing.Size(303, 66);
            this.lcgAppointmentType.Text = "Appointment Options";
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.cboMeetings;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(0, 42);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(244, 24);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.cboClients;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(244, 24);
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // esiOR
            // 
            this.esiOR.AllowHotTrack = false;
            this.esiOR.AppearanceItemCaption.Options.UseTextOptions = true;
            this.esiOR.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.esiOR.CustomizationFormText = "- Or -";
            this.esiOR.Location = new System.Drawing.Point(0, 24);
            this.esiOR.MaxSize = new System.Drawing.Size(0, 18);
            this.esiOR.MinSize = new System.Drawing.Size(10, 18);
            this.esiOR.Name = "esiOR";
            this.esiOR.Size = new System.Drawing.Size(244, 18);
            this.esiOR.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.esiOR.Text = "- Or -";
            this.esiOR.TextSize = new System.Drawing.Size(118, 0);
            this.esiOR.TextVisible = true;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.picRedFlag;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(254, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(24, 24);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.picOutstandingBal;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(278, 0);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(25, 24);
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // EmptySpaceItem5
            // 
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5";
            this.EmptySpaceItem5.Location = new System.Drawing.Point(254, 24);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(49, 42);
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem6
            // 
            this.EmptySpaceItem6.AllowHotTrack = false;
            this.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6";
            this.EmptySpaceItem6.Location = new System.Drawing.Point(244, 0);
            this.EmptySpaceItem6.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem6.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem6.Name = "EmptySpaceItem6";
            this.EmptySpaceItem6.Size = new System.Drawing.Size(10, 66);
            this.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            this.EmptySpaceItem4.Location = new System.Drawing.Point(94, 0);
            this.EmptySpaceItem4.MaxSize = new System.Drawing.Size(16, 0);
            this.EmptySpaceItem4.MinSize = new System.Drawing.Size(16, 10);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.Size = new System.Drawing.Size(16, 126);
            this.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // lcgNotesForCasualType
            // 
            this.lcgNotesForCasualType.CustomizationFormText = "lcgNotesForCasualType";
            this.lcgNotesForCasualType.GroupBordersVisible = false;
            this.lcgNotesForCasualType.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem2});
            this.lcgNotesForCasualType.Location = new System.Drawing.Point(110, 66);
            this.lcgNotesForCasualType.Name = "lcgNotesForCasualType";
            this.lcgNotesForCasualType.Size = new System.Drawing.Size(303, 60);
            this.lcgNotesForCasualType.TextVisible = false;
            this.lcgNotesForCasualType.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.meNotesCasual;
            this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.MinSize = new System.Drawing.Size(14, 60);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(303, 60);
            this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem21
            // 
            this.LayoutControlItem21.Control = this.checkAllDay;
            this.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21";
            this.LayoutControlItem21.Location = new System.Drawing.Point(340, 371);
            this.LayoutControlItem21.Name = "LayoutControlItem21";
            this.LayoutControlItem21.Size = new System.Drawing.Size(70, 27);
            this.LayoutControlItem21.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem21.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem21.TextVisible = false;
            // 
            // LayoutControlItem22
            // 
            this.LayoutControlItem22.Control = this.chkClientHasArrived;
            this.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22";
            this.LayoutControlItem22.Location = new System.Drawing.Point(410, 371);
            this.LayoutControlItem22.Name = "LayoutControlItem22";
            this.LayoutControlItem22.Size = new System.Drawing.Size(113, 27);
            this.LayoutControlItem22.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.LayoutControlItem22.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem22.TextVisible = false;
            // 
            // EmptySpaceItem10
            // 
            this.EmptySpaceItem10.AllowHotTrack = false;
            this.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10";
            this.EmptySpaceItem10.Location = new System.Drawing.Point(523, 371);
            this.EmptySpaceItem10.MaxSize = new System.Drawing.Size(10, 0);
            this.EmptySpaceItem10.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem10.Name = "EmptySpaceItem10";
            this.EmptySpaceItem10.Size = new System.Drawing.Size(10, 27);
            this.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem10.Spacing = new DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2);
            this.EmptySpaceItem10.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.edStatus;
            this.LayoutControlItem9.Location = new System.Drawing.Point(0, 371);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(340, 27);
            this.LayoutControlItem9.Text = "Status";
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(118, 13);
            // 
            // DxErrorProvider1
            // 
            this.DxErrorProvider1.ContainerControl = this;
            // 
            // XpCollection1
            // 
            this.XpCollection1.ObjectType = typeof(vellaLix.Data.AppointmentStatus);
            // 
            // AppointmentEditView_Grid
            // 
            this.ClientSize = new System.Drawing.Size(553, 592);
            this.Controls.Add(this.LayoutControl1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "AppointmentEditView_Grid";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Edit Appointment";
            ((System.ComponentModel.ISupportInitialize)(this.chkSendEmailReminder.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.edStatus.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtProviderNo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.edLabel.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.meNotesCasual.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboCancellationReason.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkConfirmationLetterSent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkAppointmentCancelled.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteConfirmationLetterSentDate.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteConfirmationLetterSentDate.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPhoneReminderSent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkPhoneReminder.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSMSRemindersSent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSendSMSReminder.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.picOutstandingBal.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtAppointmentNotes.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkEmailReminderSent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddReminder.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtAppointmentsThisYear.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkSendConfirmationLetter.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteAppointmentCreated.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteAppointmentCreated.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboAppointmentCreatedBy.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.rgrpApptType.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtReferralsRemaining.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.picRedFlag.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboPractitioner.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkClientHasArrived.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdConsultationType.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvConsultationItems)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboClients.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cboMeetings.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddReferral.Properties)).EndInit();
            this.mnuReferral.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dtStart.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtStart.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAllDay.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.timeStart.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkReminder.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtEnd.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dtEnd.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.timeEnd.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgAppointmentDetails)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciConsultationType)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciEnd)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem14)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciPractitioner)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciStart)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem16)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem18)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgReferrals)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferral)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferralThisYear)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciReferralRemaining)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNotes)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem16)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgReminders)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem23)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem25)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem26)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem27)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem28)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem29)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem30)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem24)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem31)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem32)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem14)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem15)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem33)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem34)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciCancelledCheckBox)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciCancelledReason)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem37)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem38)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciNewClientButton)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem17)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lciTypeSelectionGroup)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgAppointmentType)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.esiOR)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lcgNotesForCasualType)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem21)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem22)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.DxErrorProvider1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.XpCollection1)).EndInit();
            this.ResumeLayout(false);

        }
    }

}
