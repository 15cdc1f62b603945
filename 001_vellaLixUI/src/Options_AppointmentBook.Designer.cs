using System;
using System.ComponentModel;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class Options_AppointmentBook : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IOptionsBase
    {

        public Options_AppointmentBook()
        {
            this.Load += new global::System.EventHandler(Options_AppointmentBook_Load);
            InitializeComponent();
        }
        //UserControl overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if ((disposing))
            {
                if ((components is not null))
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private global::System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var SuperToolTip1 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem1 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem1 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip2 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem2 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem2 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip3 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem3 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem3 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip4 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem4 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem4 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip5 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem5 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem5 = new global::DevExpress.Utils.ToolTipItem();
            var ToolTipSeparatorItem1 = new global::DevExpress.Utils.ToolTipSeparatorItem();
            var ToolTipTitleItem6 = new global::DevExpress.Utils.ToolTipTitleItem();
            var SuperToolTip6 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem7 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem6 = new global::DevExpress.Utils.ToolTipItem();
            var ToolTipSeparatorItem2 = new global::DevExpress.Utils.ToolTipSeparatorItem();
            var ToolTipTitleItem8 = new global::DevExpress.Utils.ToolTipTitleItem();
            var SuperToolTip7 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem9 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem7 = new global::DevExpress.Utils.ToolTipItem();
            var ToolTipSeparatorItem3 = new global::DevExpress.Utils.ToolTipSeparatorItem();
            var ToolTipTitleItem10 = new global::DevExpress.Utils.ToolTipTitleItem();
            var SuperToolTip8 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem11 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem8 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip9 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem12 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem9 = new global::DevExpress.Utils.ToolTipItem();
            var SuperToolTip10 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem13 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem10 = new global::DevExpress.Utils.ToolTipItem();
            _LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            btnNotificationSound = new DevExpress.XtraEditors.ButtonEdit();
            _chkNotifySound = new DevExpress.XtraEditors.CheckEdit();
            _chkShowAppointmentBookOnStartup = new DevExpress.XtraEditors.CheckEdit();
            _chkAllowPostDatedAppointments = new DevExpress.XtraEditors.CheckEdit();
            _chkAllowApptConflicts = new DevExpress.XtraEditors.CheckEdit();
            _chkShowAllDayAppointmentsInTimeCells = new DevExpress.XtraEditors.CheckEdit();
            _chkAllowAppointmentChangeConfirmation = new DevExpress.XtraEditors.CheckEdit();
            _ceShowHolidaysInAppointmentBook = new DevExpress.XtraEditors.CheckEdit();
            _chkShowCalendarButtons = new DevExpress.XtraEditors.CheckEdit();
            _chkShowApptBookNavBars = new DevExpress.XtraEditors.CheckEdit();
            _ConsultTypeColoursCheckBox = new DevExpress.XtraEditors.CheckEdit();
            _chkShowAppointmentNotes = new DevExpress.XtraEditors.CheckEdit();
            _chkShowClientPhonesInApptBook = new DevExpress.XtraEditors.CheckEdit();
            _chkShowIconsInApptBook = new DevExpress.XtraEditors.CheckEdit();
            _chkShowOutstandingBalance = new DevExpress.XtraEditors.CheckEdit();
            _chkShowReferralCount = new DevExpress.XtraEditors.CheckEdit();
            _AppointmentDefaultDuration = new DevExpress.XtraEditors.SpinEdit();
            _cboTimeScale = new DevExpress.XtraEditors.ComboBoxEdit();
            _chkTimeScaleShowMinutes = new DevExpress.XtraEditors.CheckEdit();
            _ddCancelledAppointmentColor = new DevExpress.XtraEditors.ColorEdit();
            StatusGridLookUpEdit = new DevExpress.XtraEditors.GridLookUpEdit();
            _GridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            _PracticeHoursStartTime = new DevExpress.XtraEditors.TimeEdit();
            _chkPracticeHrsOnly = new DevExpress.XtraEditors.CheckEdit();
            _PracticeHoursEndTime = new DevExpress.XtraEditors.TimeEdit();
            _chkWorkWeekIncSaturday = new DevExpress.XtraEditors.CheckEdit();
            _chkWorkWeekIncSunday = new DevExpress.XtraEditors.CheckEdit();
            _LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            _LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem32 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem33 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem34 = new DevExpress.XtraLayout.LayoutControlItem();
            _lciAllowAppointmentChangeConfirmation = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem57 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem58 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem71 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlGroup6 = new DevExpress.XtraLayout.LayoutControlGroup();
            _LayoutControlItem35 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem36 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem37 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem38 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem39 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem40 = new DevExpress.XtraLayout.LayoutControlItem();
            _EmptySpaceItem14 = new DevExpress.XtraLayout.EmptySpaceItem();
            _LayoutControlItem46 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem47 = new DevExpress.XtraLayout.LayoutControlItem();
            _EmptySpaceItem16 = new DevExpress.XtraLayout.EmptySpaceItem();
            _EmptySpaceItem17 = new DevExpress.XtraLayout.EmptySpaceItem();
            _LayoutControlItem48 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem50 = new DevExpress.XtraLayout.LayoutControlItem();
            _ddStatusDefault = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem41 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem42 = new DevExpress.XtraLayout.LayoutControlItem();
            _LayoutControlItem43 = new DevExpress.XtraLayout.LayoutControlItem();
            _EmptySpaceItem12 = new DevExpress.XtraLayout.EmptySpaceItem();
            _LayoutControlItem44 = new DevExpress.XtraLayout.LayoutControlItem();
            _EmptySpaceItem13 = new DevExpress.XtraLayout.EmptySpaceItem();
            _LayoutControlItem45 = new DevExpress.XtraLayout.LayoutControlItem();
            _EmptySpaceItem15 = new DevExpress.XtraLayout.EmptySpaceItem();
            _EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            _EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            _EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            _EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            _RepositoryItemColorEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemColorEdit();
            _GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
            _GridColumn2 = new DevExpress.XtraGrid.Columns.GridColumn();
            _GridColumn3 = new DevExpress.XtraGrid.Columns.GridColumn();
            ((ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((ISupportInitialize)btnNotificationSound.Properties).BeginInit();
            ((ISupportInitialize)chkNotifySound.Properties).BeginInit();
            ((ISupportInitialize)chkShowAppointmentBookOnStartup.Properties).BeginInit();
            ((ISupportInitialize)chkAllowPostDatedAppointments.Properties).BeginInit();
            ((ISupportInitialize)chkAllowApptConflicts.Properties).BeginInit();
            ((ISupportInitialize)chkShowAllDayAppointmentsInTimeCells.Properties).BeginInit();
            ((ISupportInitialize)chkAllowAppointmentChangeConfirmation.Properties).BeginInit();
            ((ISupportInitialize)ceShowHolidaysInAppointmentBook.Properties).BeginInit();
            ((ISupportInitialize)chkShowCalendarButtons.Properties).BeginInit();
            ((ISupportInitialize)chkShowApptBookNavBars.Properties).BeginInit();
            ((ISupportInitialize)ConsultTypeColoursCheckBox.Properties).BeginInit();
            ((ISupportInitialize)chkShowAppointmentNotes.Properties).BeginInit();
            ((ISupportInitialize)chkShowClientPhonesInApptBook.Properties).BeginInit();
            ((ISupportInitialize)chkShowIconsInApptBook.Properties).BeginInit();
            ((ISupportInitialize)chkShowOutstandingBalance.Properties).BeginInit();
            ((ISupportInitialize)chkShowReferralCount.Properties).BeginInit();
            ((ISupportInitialize)AppointmentDefaultDuration.Properties).BeginInit();
            ((ISupportInitialize)cboTimeScale.Properties).BeginInit();
            ((ISupportInitialize)chkTimeScaleShowMinutes.Properties).BeginInit();
            ((ISupportInitialize)ddCancelledAppointmentColor.Properties).BeginInit();
            ((ISupportInitialize)StatusGridLookUpEdit.Properties).BeginInit();
            ((ISupportInitialize)GridView1).BeginInit();
            ((ISupportInitialize)PracticeHoursStartTime.Properties).BeginInit();
            ((ISupportInitialize)chkPracticeHrsOnly.Properties).BeginInit();
            ((ISupportInitialize)PracticeHoursEndTime.Properties).BeginInit();
            ((ISupportInitialize)chkWorkWeekIncSaturday.Properties).BeginInit();
            ((ISupportInitialize)chkWorkWeekIncSunday.Properties).BeginInit();
            ((ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((ISupportInitialize)LayoutControlItem8).BeginInit();
            ((ISupportInitialize)LayoutControlItem32).BeginInit();
            ((ISupportInitialize)LayoutControlItem33).BeginInit();
            ((ISupportInitialize)LayoutControlItem34).BeginInit();
            ((ISupportInitialize)_lciAllowAppointmentChangeConfirmation).BeginInit();
            ((ISupportInitialize)LayoutControlItem57).BeginInit();
            ((ISupportInitialize)LayoutControlItem58).BeginInit();
            ((ISupportInitialize)LayoutControlItem71).BeginInit();
            ((ISupportInitialize)LayoutControlGroup6).BeginInit();
            ((ISupportInitialize)LayoutControlItem35).BeginInit();
            ((ISupportInitialize)LayoutControlItem36).BeginInit();
            ((ISupportInitialize)LayoutControlItem37).BeginInit();
            ((ISupportInitialize)LayoutControlItem38).BeginInit();
            ((ISupportInitialize)LayoutControlItem39).BeginInit();
            ((ISupportInitialize)LayoutControlItem40).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem14).BeginInit();
            ((ISupportInitialize)LayoutControlItem46).BeginInit();
            ((ISupportInitialize)LayoutControlItem47).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem16).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem17).BeginInit();
            ((ISupportInitialize)LayoutControlItem48).BeginInit();
            ((ISupportInitialize)LayoutControlItem50).BeginInit();
            ((ISupportInitialize)_ddStatusDefault).BeginInit();
            ((ISupportInitialize)_LayoutControlItem1).BeginInit();
            ((ISupportInitialize)_LayoutControlItem2).BeginInit();
            ((ISupportInitialize)_LayoutControlItem41).BeginInit();
            ((ISupportInitialize)_LayoutControlItem42).BeginInit();
            ((ISupportInitialize)_LayoutControlItem43).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem12).BeginInit();
            ((ISupportInitialize)_LayoutControlItem44).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem13).BeginInit();
            ((ISupportInitialize)_LayoutControlItem45).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem15).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem2).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem3).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem4).BeginInit();
            ((ISupportInitialize)_EmptySpaceItem1).BeginInit();
            ((ISupportInitialize)RepositoryItemColorEdit1).BeginInit();
            base.SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(_btnNotificationSound);
            LayoutControl1.Controls.Add(_chkNotifySound);
            LayoutControl1.Controls.Add(_chkShowAppointmentBookOnStartup);
            LayoutControl1.Controls.Add(_chkAllowPostDatedAppointments);
            LayoutControl1.Controls.Add(_chkAllowApptConflicts);
            LayoutControl1.Controls.Add(_chkShowAllDayAppointmentsInTimeCells);
            LayoutControl1.Controls.Add(_chkAllowAppointmentChangeConfirmation);
            LayoutControl1.Controls.Add(_ceShowHolidaysInAppointmentBook);
            LayoutControl1.Controls.Add(_chkShowCalendarButtons);
            LayoutControl1.Controls.Add(_chkShowApptBookNavBars);
            LayoutControl1.Controls.Add(_ConsultTypeColoursCheckBox);
            LayoutControl1.Controls.Add(_chkShowAppointmentNotes);
            LayoutControl1.Controls.Add(_chkShowClientPhonesInApptBook);
            LayoutControl1.Controls.Add(_chkShowIconsInApptBook);
            LayoutControl1.Controls.Add(_chkShowOutstandingBalance);
            LayoutControl1.Controls.Add(_chkShowReferralCount);
            LayoutControl1.Controls.Add(_AppointmentDefaultDuration);
            LayoutControl1.Controls.Add(_cboTimeScale);
            LayoutControl1.Controls.Add(_chkTimeScaleShowMinutes);
            LayoutControl1.Controls.Add(_ddCancelledAppointmentColor);
            LayoutControl1.Controls.Add(_StatusGridLookUpEdit);
            LayoutControl1.Controls.Add(_PracticeHoursStartTime);
            LayoutControl1.Controls.Add(_chkPracticeHrsOnly);
            LayoutControl1.Controls.Add(_PracticeHoursEndTime);
            LayoutControl1.Controls.Add(_chkWorkWeekIncSaturday);
            LayoutControl1.Controls.Add(_chkWorkWeekIncSunday);
            LayoutControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1388, 452, 450, 400);
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(660, 707);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // btnNotificationSound
            // 
            btnNotificationSound.EditValue = @"C:\Program Files\vellaLix\notify.wav";
            btnNotificationSound.Location = new System.Drawing.Point(332, 638);
            btnNotificationSound.Name = "btnNotificationSound";
            btnNotificationSound.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            btnNotificationSound.Size = new System.Drawing.Size(309, 20);
            btnNotificationSound.StyleController = LayoutControl1;
            btnNotificationSound.TabIndex = 37;
            // 
            // chkNotifySound
            // 
            chkNotifySound.Location = new System.Drawing.Point(19, 638);
            chkNotifySound.Name = "chkNotifySound";
            chkNotifySound.Properties.Caption = "Play sound on Popup";
            chkNotifySound.Size = new System.Drawing.Size(309, 19);
            chkNotifySound.StyleController = LayoutControl1;
            chkNotifySound.TabIndex = 21;
            chkNotifySound.ToolTip = "Play a sound when a popup message is delivered";
            chkNotifySound.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
            // 
            // chkShowAppointmentBookOnStartup
            // 
            chkShowAppointmentBookOnStartup.EditValue = true;
            chkShowAppointmentBookOnStartup.Location = new System.Drawing.Point(14, 14);
            chkShowAppointmentBookOnStartup.Name = "chkShowAppointmentBookOnStartup";
            chkShowAppointmentBookOnStartup.Properties.Caption = "Show Appointment Book on Startup";
            chkShowAppointmentBookOnStartup.Size = new System.Drawing.Size(334, 19);
            chkShowAppointmentBookOnStartup.StyleController = LayoutControl1;
            ToolTipTitleItem1.Text = "Load the Appointment book on startup";
            ToolTipItem1.LeftIndent = 6;
            ToolTipItem1.Text = "Loads the Appointment book and selects the current day when the program is started";
            SuperToolTip1.Items.Add(ToolTipTitleItem1);
            SuperToolTip1.Items.Add(ToolTipItem1);
            chkShowAppointmentBookOnStartup.SuperTip = SuperToolTip1;
            chkShowAppointmentBookOnStartup.TabIndex = 0;
            // 
            // chkAllowPostDatedAppointments
            // 
            chkAllowPostDatedAppointments.Location = new System.Drawing.Point(14, 41);
            chkAllowPostDatedAppointments.Name = "chkAllowPostDatedAppointments";
            chkAllowPostDatedAppointments.Properties.Caption = "Allow entry/editing of Appointments scheduled prior to 'now'";
            chkAllowPostDatedAppointments.Size = new System.Drawing.Size(334, 19);
            chkAllowPostDatedAppointments.StyleController = LayoutControl1;
            ToolTipTitleItem2.Text = "Past Appointment Entry/Editing permitted";
            ToolTipItem2.LeftIndent = 6;
            ToolTipItem2.Text = "If checked you can move/edit/delete Appointments prior to the current Date and Time (Appointments cannot be deleted if an Invoice has been created)";
            SuperToolTip2.Items.Add(ToolTipTitleItem2);
            SuperToolTip2.Items.Add(ToolTipItem2);
            chkAllowPostDatedAppointments.SuperTip = SuperToolTip2;
            chkAllowPostDatedAppointments.TabIndex = 1;
            chkAllowPostDatedAppointments.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
            chkAllowPostDatedAppointments.ToolTipTitle = "Post-dated Appointments";
            // 
            // chkAllowApptConflicts
            // 
            chkAllowApptConflicts.EditValue = true;
            chkAllowApptConflicts.Location = new System.Drawing.Point(14, 68);
            chkAllowApptConflicts.Name = "chkAllowApptConflicts";
            chkAllowApptConflicts.Properties.Caption = "Allow conflicting Appointments";
            chkAllowApptConflicts.Size = new System.Drawing.Size(632, 19);
            chkAllowApptConflicts.StyleController = LayoutControl1;
            ToolTipTitleItem3.Text = "Conflicting Appointments permitted";
            ToolTipItem3.LeftIndent = 6;
            ToolTipItem3.Text = "When checked, this option allows you to enter 2 or more appointments in the same timeslot.\r\n\r\nWhen unchecked - new appointments will not be able to conflict with existing appointments";
            SuperToolTip3.Items.Add(ToolTipTitleItem3);
            SuperToolTip3.Items.Add(ToolTipItem3);
            chkAllowApptConflicts.SuperTip = SuperToolTip3;
            chkAllowApptConflicts.TabIndex = 2;
            chkAllowApptConflicts.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
            // 
            // chkShowAllDayAppointmentsInTimeCells
            // 
            chkShowAllDayAppointmentsInTimeCells.Location = new System.Drawing.Point(14, 95);
            chkShowAllDayAppointmentsInTimeCells.Name = "chkShowAllDayAppointmentsInTimeCells";
            chkShowAllDayAppointmentsInTimeCells.Properties.Caption = "Show \"All Day\" Appointments in Time Cells";
            chkShowAllDayAppointmentsInTimeCells.Size = new System.Drawing.Size(632, 19);
            chkShowAllDayAppointmentsInTimeCells.StyleController = LayoutControl1;
            chkShowAllDayAppointmentsInTimeCells.TabIndex = 22;
            // 
            // chkAllowAppointmentChangeConfirmation
            // 
            chkAllowAppointmentChangeConfirmation.Location = new System.Drawing.Point(14, 122);
            chkAllowAppointmentChangeConfirmation.Name = "chkAllowAppointmentChangeConfirmation";
            chkAllowAppointmentChangeConfirmation.Properties.Caption = "Allowing a Confirmation Dialog to appear when changes are made to an Appointment";
            chkAllowAppointmentChangeConfirmation.Size = new System.Drawing.Size(632, 19);
            chkAllowAppointmentChangeConfirmation.StyleController = LayoutControl1;
            chkAllowAppointmentChangeConfirmation.TabIndex = 23;
            // 
            // ceShowHolidaysInAppointmentBook
            // 
            ceShowHolidaysInAppointmentBook.Location = new System.Drawing.Point(12, 147);
            ceShowHolidaysInAppointmentBook.Name = "ceShowHolidaysInAppointmentBook";
            ceShowHolidaysInAppointmentBook.Properties.Caption = "Show holidays in Appointment Book";
            ceShowHolidaysInAppointmentBook.Size = new System.Drawing.Size(636, 19);
            ceShowHolidaysInAppointmentBook.StyleController = LayoutControl1;
            ceShowHolidaysInAppointmentBook.TabIndex = 34;
            // 
            // chkShowCalendarButtons
            // 
            chkShowCalendarButtons.Location = new System.Drawing.Point(354, 12);
            chkShowCalendarButtons.Name = "chkShowCalendarButtons";
            chkShowCalendarButtons.Properties.Caption = "Show Calendar Buttons";
            chkShowCalendarButtons.Size = new System.Drawing.Size(294, 19);
            chkShowCalendarButtons.StyleController = LayoutControl1;
            ToolTipTitleItem4.Text = "Show Calendar Buttons";
            ToolTipItem4.LeftIndent = 6;
            ToolTipItem4.Text = "Uncheck to hide the practitioner navigation buttons below the Appointment Book. (requires Appointment Book close/reopen to take effect)";
            SuperToolTip4.Items.Add(ToolTipTitleItem4);
            SuperToolTip4.Items.Add(ToolTipItem4);
            chkShowCalendarButtons.SuperTip = SuperToolTip4;
            chkShowCalendarButtons.TabIndex = 35;
            // 
            // chkShowApptBookNavBars
            // 
            chkShowApptBookNavBars.Location = new System.Drawing.Point(354, 39);
            chkShowApptBookNavBars.Name = "chkShowApptBookNavBars";
            chkShowApptBookNavBars.Properties.Caption = "Show Calendar Navigation Bars";
            chkShowApptBookNavBars.Size = new System.Drawing.Size(294, 19);
            chkShowApptBookNavBars.StyleController = LayoutControl1;
            chkShowApptBookNavBars.TabIndex = 36;
            // 
            // ConsultTypeColoursCheckBox
            // 
            ConsultTypeColoursCheckBox.Location = new System.Drawing.Point(21, 219);
            ConsultTypeColoursCheckBox.Name = "ConsultTypeColoursCheckBox";
            ConsultTypeColoursCheckBox.Properties.Caption = "Use Colours to define Consultation Types";
            ConsultTypeColoursCheckBox.Size = new System.Drawing.Size(618, 19);
            ConsultTypeColoursCheckBox.StyleController = LayoutControl1;
            ToolTipTitleItem5.Appearance.Options.UseImage = true;
            ToolTipTitleItem5.Text = "Use \"Consultation Type\" colour designators";
            ToolTipItem5.LeftIndent = 6;
            ToolTipItem5.Text = "If this is checked the Appointment Book will display the Appointment in the colour defined for the Consultation type. \r\n\r\nIf unchecked the Location Colour will be displayed.";
            ToolTipTitleItem6.LeftIndent = 6;
            ToolTipTitleItem6.Text = "Note: Consultation colours can be set in the Data Maintenance > Products and Services section";
            SuperToolTip5.Items.Add(ToolTipTitleItem5);
            SuperToolTip5.Items.Add(ToolTipItem5);
            SuperToolTip5.Items.Add(ToolTipSeparatorItem1);
            SuperToolTip5.Items.Add(ToolTipTitleItem6);
            ConsultTypeColoursCheckBox.SuperTip = SuperToolTip5;
            ConsultTypeColoursCheckBox.TabIndex = 0;
            // 
            // chkShowAppointmentNotes
            // 
            chkShowAppointmentNotes.Location = new System.Drawing.Point(21, 246);
            chkShowAppointmentNotes.Name = "chkShowAppointmentNotes";
            chkShowAppointmentNotes.Properties.Caption = "Show Appointment Notes in Appointment Book Screen";
            chkShowAppointmentNotes.Size = new System.Drawing.Size(618, 19);
            chkShowAppointmentNotes.StyleController = LayoutControl1;
            ToolTipTitleItem7.Text = "Show Appointment Notes in Appointment Book Screen";
            ToolTipItem6.LeftIndent = 6;
            ToolTipItem6.Text = "When checked, the Notes entered in the Appointment Edit screen will be visible in the Appointment Book - Example";
            ToolTipTitleItem8.Appearance.Options.UseImage = true;
            ToolTipTitleItem8.LeftIndent = 6;
            SuperToolTip6.Items.Add(ToolTipTitleItem7);
            SuperToolTip6.Items.Add(ToolTipItem6);
            SuperToolTip6.Items.Add(ToolTipSeparatorItem2);
            SuperToolTip6.Items.Add(ToolTipTitleItem8);
            chkShowAppointmentNotes.SuperTip = SuperToolTip6;
            chkShowAppointmentNotes.TabIndex = 1;
            // 
            // chkShowClientPhonesInApptBook
            // 
            chkShowClientPhonesInApptBook.Location = new System.Drawing.Point(21, 273);
            chkShowClientPhonesInApptBook.Name = "chkShowClientPhonesInApptBook";
            chkShowClientPhonesInApptBook.Properties.Caption = "Show Client Phone no's in Appointment Book Screen";
            chkShowClientPhonesInApptBook.Size = new System.Drawing.Size(618, 19);
            chkShowClientPhonesInApptBook.StyleController = LayoutControl1;
            ToolTipTitleItem9.Text = "Show Appointment Notes in Appointment Book Screen";
            ToolTipItem7.LeftIndent = 6;
            ToolTipItem7.Text = "Checking this will display the SMS/EMail/Phone Reminder Icons when required and also other notification icons in the Appointment Details";
            ToolTipTitleItem10.Appearance.Options.UseImage = true;
            ToolTipTitleItem10.LeftIndent = 6;
            SuperToolTip7.Items.Add(ToolTipTitleItem9);
            SuperToolTip7.Items.Add(ToolTipItem7);
            SuperToolTip7.Items.Add(ToolTipSeparatorItem3);
            SuperToolTip7.Items.Add(ToolTipTitleItem10);
            chkShowClientPhonesInApptBook.SuperTip = SuperToolTip7;
            chkShowClientPhonesInApptBook.TabIndex = 2;
            // 
            // chkShowIconsInApptBook
            // 
            chkShowIconsInApptBook.Location = new System.Drawing.Point(21, 300);
            chkShowIconsInApptBook.Name = "chkShowIconsInApptBook";
            chkShowIconsInApptBook.Properties.Caption = "Show Icons  in Appointment Book Screen";
            chkShowIconsInApptBook.Size = new System.Drawing.Size(618, 19);
            chkShowIconsInApptBook.StyleController = LayoutControl1;
            chkShowIconsInApptBook.TabIndex = 3;
            // 
            // chkShowOutstandingBalance
            // 
            chkShowOutstandingBalance.EditValue = true;
            chkShowOutstandingBalance.Location = new System.Drawing.Point(21, 327);
            chkShowOutstandingBalance.Name = "chkShowOutstandingBalance";
            chkShowOutstandingBalance.Properties.Caption = "Show Outstanding Balance in Appointment Book Screen";
            chkShowOutstandingBalance.Size = new System.Drawing.Size(618, 19);
            chkShowOutstandingBalance.StyleController = LayoutControl1;
            ToolTipTitleItem11.Text = "Show Outstanding Balance";
            ToolTipItem8.LeftIndent = 6;
            ToolTipItem8.Text = "Show the Clients Outstanding Balance in the Appointment details (requires \"Show Appointment Notes\" to be checked above)";
            SuperToolTip8.Items.Add(ToolTipTitleItem11);
            SuperToolTip8.Items.Add(ToolTipItem8);
            chkShowOutstandingBalance.SuperTip = SuperToolTip8;
            chkShowOutstandingBalance.TabIndex = 4;
            // 
            // chkShowReferralCount
            // 
            chkShowReferralCount.EditValue = true;
            chkShowReferralCount.Location = new System.Drawing.Point(21, 354);
            chkShowReferralCount.Name = "chkShowReferralCount";
            chkShowReferralCount.Properties.Caption = "Show Referral Count in Appointment Book Screen";
            chkShowReferralCount.Size = new System.Drawing.Size(618, 19);
            chkShowReferralCount.StyleController = LayoutControl1;
            ToolTipTitleItem12.Text = "Show Icons in the Appointment Book";
            ToolTipItem9.LeftIndent = 6;
            ToolTipItem9.Text = "Shows the number of appointments used from the selected Referral eg: One of Six used = 1/6";
            SuperToolTip9.Items.Add(ToolTipTitleItem12);
            SuperToolTip9.Items.Add(ToolTipItem9);
            chkShowReferralCount.SuperTip = SuperToolTip9;
            chkShowReferralCount.TabIndex = 5;
            // 
            // AppointmentDefaultDuration
            // 
            AppointmentDefaultDuration.EditValue = new decimal(new int[] { 30, 0, 0, 0 });
            AppointmentDefaultDuration.Location = new System.Drawing.Point(194, 487);
            AppointmentDefaultDuration.Name = "AppointmentDefaultDuration";
            AppointmentDefaultDuration.Properties.Appearance.Options.UseTextOptions = true;
            AppointmentDefaultDuration.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            AppointmentDefaultDuration.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            AppointmentDefaultDuration.Properties.IsFloatValue = false;
            AppointmentDefaultDuration.Properties.Mask.EditMask = "N00";
            AppointmentDefaultDuration.Size = new System.Drawing.Size(142, 20);
            AppointmentDefaultDuration.StyleController = LayoutControl1;
            AppointmentDefaultDuration.TabIndex = 12;
            AppointmentDefaultDuration.ToolTip = "New Appointments will be created in the \'New Appointment\' screen, for this amount o" + "f time.";
            AppointmentDefaultDuration.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
            AppointmentDefaultDuration.ToolTipTitle = "What\'s this?";
            // 
            // cboTimeScale
            // 
            cboTimeScale.EditValue = new decimal(new int[] { 15, 0, 0, 0 });
            cboTimeScale.Location = new System.Drawing.Point(194, 515);
            cboTimeScale.Name = "cboTimeScale";
            cboTimeScale.Properties.Appearance.Options.UseTextOptions = true;
            cboTimeScale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            cboTimeScale.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            cboTimeScale.Properties.Items.AddRange(new object[] { "60", "50", "45", "40", "30", "25", "20", "15", "10", "6", "5" });
            cboTimeScale.Size = new System.Drawing.Size(142, 20);
            cboTimeScale.StyleController = LayoutControl1;
            cboTimeScale.TabIndex = 14;
            // 
            // chkTimeScaleShowMinutes
            // 
            chkTimeScaleShowMinutes.EditValue = true;
            chkTimeScaleShowMinutes.Location = new System.Drawing.Point(374, 539);
            chkTimeScaleShowMinutes.Name = "chkTimeScaleShowMinutes";
            chkTimeScaleShowMinutes.Properties.Caption = "Time Ruler - Show Minutes";
            chkTimeScaleShowMinutes.Size = new System.Drawing.Size(265, 19);
            chkTimeScaleShowMinutes.StyleController = LayoutControl1;
            chkTimeScaleShowMinutes.TabIndex = 15;
            // 
            // ddCancelledAppointmentColor
            // 
            ddCancelledAppointmentColor.EditValue = global::System.Drawing.Color.Red;
            ddCancelledAppointmentColor.Location = new System.Drawing.Point(194, 571);
            ddCancelledAppointmentColor.Name = "ddCancelledAppointmentColor";
            ddCancelledAppointmentColor.Properties.Appearance.Options.UseTextOptions = true;
            ddCancelledAppointmentColor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            ddCancelledAppointmentColor.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ddCancelledAppointmentColor.Properties.ShowCustomColors = false;
            ddCancelledAppointmentColor.Properties.ShowMoreColorsButton = false;
            ddCancelledAppointmentColor.Size = new System.Drawing.Size(142, 20);
            ddCancelledAppointmentColor.StyleController = LayoutControl1;
            ddCancelledAppointmentColor.TabIndex = 19;
            // 
            // StatusGridLookUpEdit
            // 
            StatusGridLookUpEdit.EditValue = "";
            StatusGridLookUpEdit.Location = new System.Drawing.Point(194, 543);
            StatusGridLookUpEdit.Name = "StatusGridLookUpEdit";
            StatusGridLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            StatusGridLookUpEdit.Properties.DisplayMember = "DisplayName";
            StatusGridLookUpEdit.Properties.NullText = "";
            StatusGridLookUpEdit.Properties.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { RepositoryItemColorEdit1 });
            StatusGridLookUpEdit.Properties.ValueMember = "Id";
            StatusGridLookUpEdit.Properties.View = GridView1;
            StatusGridLookUpEdit.Size = new System.Drawing.Size(142, 20);
            StatusGridLookUpEdit.StyleController = LayoutControl1;
            StatusGridLookUpEdit.TabIndex = 33;
            // 
            // GridView1
            // 
            GridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { GridColumn1, GridColumn2, GridColumn3 });
            GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            GridView1.Name = "GridView1";
            GridView1.OptionsSelection.EnableAppearanceFocusedCell = false;
            GridView1.OptionsView.ShowGroupPanel = false;
            // 
            // PracticeHoursStartTime
            // 
            PracticeHoursStartTime.EditValue = new DateTime(2006, 7, 13, 9, 0, 0, 0);
            PracticeHoursStartTime.Location = new System.Drawing.Point(196, 381);
            PracticeHoursStartTime.Name = "PracticeHoursStartTime";
            PracticeHoursStartTime.Properties.Appearance.Options.UseTextOptions = true;
            PracticeHoursStartTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            PracticeHoursStartTime.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            PracticeHoursStartTime.Size = new System.Drawing.Size(138, 20);
            PracticeHoursStartTime.StyleController = LayoutControl1;
            PracticeHoursStartTime.TabIndex = 6;
            // 
            // chkPracticeHrsOnly
            // 
            chkPracticeHrsOnly.EditValue = true;
            chkPracticeHrsOnly.Location = new System.Drawing.Point(353, 381);
            chkPracticeHrsOnly.Name = "chkPracticeHrsOnly";
            chkPracticeHrsOnly.Properties.Caption = "Only Display Practice Hrs";
            chkPracticeHrsOnly.Size = new System.Drawing.Size(236, 19);
            chkPracticeHrsOnly.StyleController = LayoutControl1;
            chkPracticeHrsOnly.TabIndex = 7;
            chkPracticeHrsOnly.ToolTip = "Checked - Display the configured Practice Hours. Unchecked, display 24hr Calendar";
            chkPracticeHrsOnly.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
            // 
            // PracticeHoursEndTime
            // 
            PracticeHoursEndTime.EditValue = new DateTime(2006, 7, 13, 18, 0, 0, 0);
            PracticeHoursEndTime.Location = new System.Drawing.Point(196, 409);
            PracticeHoursEndTime.Name = "PracticeHoursEndTime";
            PracticeHoursEndTime.Properties.Appearance.Options.UseTextOptions = true;
            PracticeHoursEndTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            PracticeHoursEndTime.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            PracticeHoursEndTime.Size = new System.Drawing.Size(138, 20);
            PracticeHoursEndTime.StyleController = LayoutControl1;
            PracticeHoursEndTime.TabIndex = 9;
            // 
            // chkWorkWeekIncSaturday
            // 
            chkWorkWeekIncSaturday.Location = new System.Drawing.Point(21, 437);
            chkWorkWeekIncSaturday.Name = "chkWorkWeekIncSaturday";
            chkWorkWeekIncSaturday.Properties.AutoWidth = true;
            chkWorkWeekIncSaturday.Properties.Caption = "Work Week View Includes Saturday";
            chkWorkWeekIncSaturday.Size = new System.Drawing.Size(192, 19);
            chkWorkWeekIncSaturday.StyleController = LayoutControl1;
            chkWorkWeekIncSaturday.TabIndex = 10;
            // 
            // chkWorkWeekIncSunday
            // 
            chkWorkWeekIncSunday.Location = new System.Drawing.Point(353, 437);
            chkWorkWeekIncSunday.Name = "chkWorkWeekIncSunday";
            chkWorkWeekIncSunday.Properties.AutoWidth = true;
            chkWorkWeekIncSunday.Properties.Caption = "Work Week View Includes Sunday";
            chkWorkWeekIncSunday.Size = new System.Drawing.Size(184, 19);
            chkWorkWeekIncSunday.StyleController = LayoutControl1;
            chkWorkWeekIncSunday.TabIndex = 10;
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            LayoutControlGroup1.GroupBordersVisible = false;
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem8, LayoutControlItem32, LayoutControlItem33, LayoutControlItem34, _lciAllowAppointmentChangeConfirmation, LayoutControlItem57, LayoutControlItem58, LayoutControlItem71, LayoutControlGroup6, _EmptySpaceItem1 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.Size = new System.Drawing.Size(660, 707);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem8
            // 
            LayoutControlItem8.Control = chkShowAppointmentBookOnStartup;
            LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
            LayoutControlItem8.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem8.Name = "LayoutControlItem8";
            LayoutControlItem8.Size = new System.Drawing.Size(342, 27);
            LayoutControlItem8.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem32
            // 
            LayoutControlItem32.Control = chkAllowPostDatedAppointments;
            LayoutControlItem32.CustomizationFormText = "LayoutControlItem32";
            LayoutControlItem32.Location = new System.Drawing.Point(0, 27);
            LayoutControlItem32.Name = "LayoutControlItem32";
            LayoutControlItem32.Size = new System.Drawing.Size(342, 27);
            LayoutControlItem32.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem32.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem32.TextVisible = false;
            // 
            // LayoutControlItem33
            // 
            LayoutControlItem33.Control = chkAllowApptConflicts;
            LayoutControlItem33.CustomizationFormText = "LayoutControlItem33";
            LayoutControlItem33.Location = new System.Drawing.Point(0, 54);
            LayoutControlItem33.Name = "LayoutControlItem33";
            LayoutControlItem33.Size = new System.Drawing.Size(640, 27);
            LayoutControlItem33.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem33.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem33.TextVisible = false;
            // 
            // LayoutControlItem34
            // 
            LayoutControlItem34.Control = chkShowAllDayAppointmentsInTimeCells;
            LayoutControlItem34.CustomizationFormText = "LayoutControlItem34";
            LayoutControlItem34.Location = new System.Drawing.Point(0, 81);
            LayoutControlItem34.Name = "LayoutControlItem34";
            LayoutControlItem34.Size = new System.Drawing.Size(640, 27);
            LayoutControlItem34.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem34.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem34.TextVisible = false;
            // 
            // _lciAllowAppointmentChangeConfirmation
            // 
            _lciAllowAppointmentChangeConfirmation.Control = chkAllowAppointmentChangeConfirmation;
            _lciAllowAppointmentChangeConfirmation.CustomizationFormText = "lciAllowAppointmentChangeConfirmation";
            _lciAllowAppointmentChangeConfirmation.Location = new System.Drawing.Point(0, 108);
            _lciAllowAppointmentChangeConfirmation.Name = "lciAllowAppointmentChangeConfirmation";
            _lciAllowAppointmentChangeConfirmation.Size = new System.Drawing.Size(640, 27);
            _lciAllowAppointmentChangeConfirmation.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _lciAllowAppointmentChangeConfirmation.TextSize = new System.Drawing.Size(0, 0);
            _lciAllowAppointmentChangeConfirmation.TextVisible = false;
            // 
            // LayoutControlItem57
            // 
            LayoutControlItem57.Control = ceShowHolidaysInAppointmentBook;
            LayoutControlItem57.CustomizationFormText = "LayoutControlItem57";
            LayoutControlItem57.Location = new System.Drawing.Point(0, 135);
            LayoutControlItem57.Name = "LayoutControlItem57";
            LayoutControlItem57.Size = new System.Drawing.Size(640, 23);
            LayoutControlItem57.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem57.TextVisible = false;
            // 
            // LayoutControlItem58
            // 
            LayoutControlItem58.Control = chkShowCalendarButtons;
            LayoutControlItem58.CustomizationFormText = "LayoutControlItem58";
            LayoutControlItem58.Location = new System.Drawing.Point(342, 0);
            LayoutControlItem58.Name = "LayoutControlItem58";
            LayoutControlItem58.Size = new System.Drawing.Size(298, 27);
            LayoutControlItem58.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem58.TextVisible = false;
            // 
            // LayoutControlItem71
            // 
            LayoutControlItem71.Control = chkShowApptBookNavBars;
            LayoutControlItem71.CustomizationFormText = "LayoutControlItem71";
            LayoutControlItem71.Location = new System.Drawing.Point(342, 27);
            LayoutControlItem71.Name = "LayoutControlItem71";
            LayoutControlItem71.Size = new System.Drawing.Size(298, 27);
            LayoutControlItem71.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem71.TextVisible = false;
            // 
            // LayoutControlGroup6
            // 
            LayoutControlGroup6.CustomizationFormText = "Options that display added information, but can slow load/refresh time.";
            LayoutControlGroup6.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem35, LayoutControlItem36, LayoutControlItem37, LayoutControlItem38, LayoutControlItem39, LayoutControlItem40, _EmptySpaceItem14, LayoutControlItem46, LayoutControlItem47, _EmptySpaceItem16, _EmptySpaceItem17, LayoutControlItem48, LayoutControlItem50, _ddStatusDefault, _LayoutControlItem1, _LayoutControlItem2, _LayoutControlItem41, _LayoutControlItem42, _LayoutControlItem43, _EmptySpaceItem12, _LayoutControlItem44, _EmptySpaceItem13, _LayoutControlItem45, _EmptySpaceItem15, _EmptySpaceItem2, _EmptySpaceItem3, _EmptySpaceItem4 });
            LayoutControlGroup6.Location = new System.Drawing.Point(0, 179);
            LayoutControlGroup6.Name = "LayoutControlGroup6";
            LayoutControlGroup6.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
            LayoutControlGroup6.Size = new System.Drawing.Size(640, 508);
            LayoutControlGroup6.Text = "Options that display added information, but can slow load/refresh time.";
            // 
            // LayoutControlItem35
            // 
            LayoutControlItem35.Control = ConsultTypeColoursCheckBox;
            LayoutControlItem35.CustomizationFormText = "LayoutControlItem35";
            LayoutControlItem35.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem35.Name = "LayoutControlItem35";
            LayoutControlItem35.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem35.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem35.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem35.TextVisible = false;
            // 
            // LayoutControlItem36
            // 
            LayoutControlItem36.Control = chkShowAppointmentNotes;
            LayoutControlItem36.CustomizationFormText = "LayoutControlItem36";
            LayoutControlItem36.Location = new System.Drawing.Point(0, 27);
            LayoutControlItem36.Name = "LayoutControlItem36";
            LayoutControlItem36.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem36.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem36.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem36.TextVisible = false;
            // 
            // LayoutControlItem37
            // 
            LayoutControlItem37.Control = chkShowClientPhonesInApptBook;
            LayoutControlItem37.CustomizationFormText = "LayoutControlItem37";
            LayoutControlItem37.Location = new System.Drawing.Point(0, 54);
            LayoutControlItem37.Name = "LayoutControlItem37";
            LayoutControlItem37.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem37.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem37.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem37.TextVisible = false;
            // 
            // LayoutControlItem38
            // 
            LayoutControlItem38.Control = chkShowIconsInApptBook;
            LayoutControlItem38.CustomizationFormText = "LayoutControlItem38";
            LayoutControlItem38.Location = new System.Drawing.Point(0, 81);
            LayoutControlItem38.Name = "LayoutControlItem38";
            LayoutControlItem38.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem38.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem38.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem38.TextVisible = false;
            // 
            // LayoutControlItem39
            // 
            LayoutControlItem39.Control = chkShowOutstandingBalance;
            LayoutControlItem39.CustomizationFormText = "LayoutControlItem39";
            LayoutControlItem39.Location = new System.Drawing.Point(0, 108);
            LayoutControlItem39.Name = "LayoutControlItem39";
            LayoutControlItem39.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem39.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem39.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem39.TextVisible = false;
            // 
            // LayoutControlItem40
            // 
            LayoutControlItem40.Control = chkShowReferralCount;
            LayoutControlItem40.CustomizationFormText = "LayoutControlItem40";
            LayoutControlItem40.Location = new System.Drawing.Point(0, 135);
            LayoutControlItem40.Name = "LayoutControlItem40";
            LayoutControlItem40.Size = new System.Drawing.Size(626, 27);
            LayoutControlItem40.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem40.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem40.TextVisible = false;
            // 
            // _EmptySpaceItem14
            // 
            _EmptySpaceItem14.AllowHotTrack = false;
            _EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14";
            _EmptySpaceItem14.Location = new System.Drawing.Point(353, 347);
            _EmptySpaceItem14.Name = "EmptySpaceItem14";
            _EmptySpaceItem14.Size = new System.Drawing.Size(273, 33);
            _EmptySpaceItem14.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem14.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem46
            // 
            LayoutControlItem46.Control = AppointmentDefaultDuration;
            LayoutControlItem46.CustomizationFormText = "Default Appointment Duration (min)";
            LayoutControlItem46.Location = new System.Drawing.Point(0, 268);
            LayoutControlItem46.Name = "LayoutControlItem46";
            LayoutControlItem46.Size = new System.Drawing.Size(323, 28);
            LayoutControlItem46.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem46.Text = "Default Appointment Duration (min)";
            LayoutControlItem46.TextSize = new System.Drawing.Size(170, 13);
            // 
            // LayoutControlItem47
            // 
            LayoutControlItem47.Control = cboTimeScale;
            LayoutControlItem47.CustomizationFormText = "Time Ruler - Interval (minutes)";
            LayoutControlItem47.Location = new System.Drawing.Point(0, 296);
            LayoutControlItem47.Name = "LayoutControlItem47";
            LayoutControlItem47.Size = new System.Drawing.Size(323, 28);
            LayoutControlItem47.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem47.Text = "Time Ruler - Interval (minutes)";
            LayoutControlItem47.TextSize = new System.Drawing.Size(170, 13);
            // 
            // _EmptySpaceItem16
            // 
            _EmptySpaceItem16.AllowHotTrack = false;
            _EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16";
            _EmptySpaceItem16.Location = new System.Drawing.Point(323, 268);
            _EmptySpaceItem16.Name = "EmptySpaceItem16";
            _EmptySpaceItem16.Size = new System.Drawing.Size(30, 112);
            _EmptySpaceItem16.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem16.TextSize = new System.Drawing.Size(0, 0);
            // 
            // _EmptySpaceItem17
            // 
            _EmptySpaceItem17.AllowHotTrack = false;
            _EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17";
            _EmptySpaceItem17.Location = new System.Drawing.Point(353, 268);
            _EmptySpaceItem17.Name = "EmptySpaceItem17";
            _EmptySpaceItem17.Size = new System.Drawing.Size(273, 52);
            _EmptySpaceItem17.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem17.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem48
            // 
            LayoutControlItem48.Control = chkTimeScaleShowMinutes;
            LayoutControlItem48.CustomizationFormText = "LayoutControlItem48";
            LayoutControlItem48.Location = new System.Drawing.Point(353, 320);
            LayoutControlItem48.Name = "LayoutControlItem48";
            LayoutControlItem48.Size = new System.Drawing.Size(273, 27);
            LayoutControlItem48.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem48.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem48.TextVisible = false;
            // 
            // LayoutControlItem50
            // 
            LayoutControlItem50.Control = ddCancelledAppointmentColor;
            LayoutControlItem50.CustomizationFormText = "Cancelled Appointment Colour";
            LayoutControlItem50.Location = new System.Drawing.Point(0, 352);
            LayoutControlItem50.Name = "LayoutControlItem50";
            LayoutControlItem50.Size = new System.Drawing.Size(323, 28);
            LayoutControlItem50.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            LayoutControlItem50.Text = "Cancelled Appointment Colour";
            LayoutControlItem50.TextSize = new System.Drawing.Size(170, 13);
            // 
            // _ddStatusDefault
            // 
            _ddStatusDefault.Control = StatusGridLookUpEdit;
            _ddStatusDefault.CustomizationFormText = "Default Status for new Appt";
            _ddStatusDefault.Location = new System.Drawing.Point(0, 324);
            _ddStatusDefault.Name = "ddStatusDefault";
            _ddStatusDefault.Size = new System.Drawing.Size(323, 28);
            _ddStatusDefault.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _ddStatusDefault.Text = "Default Status for new Appt";
            _ddStatusDefault.TextSize = new System.Drawing.Size(170, 13);
            // 
            // _LayoutControlItem1
            // 
            _LayoutControlItem1.Control = chkNotifySound;
            _LayoutControlItem1.Location = new System.Drawing.Point(0, 421);
            _LayoutControlItem1.Name = "LayoutControlItem1";
            _LayoutControlItem1.Size = new System.Drawing.Size(313, 24);
            _LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            _LayoutControlItem1.TextVisible = false;
            // 
            // _LayoutControlItem2
            // 
            _LayoutControlItem2.Control = btnNotificationSound;
            _LayoutControlItem2.Location = new System.Drawing.Point(313, 421);
            _LayoutControlItem2.Name = "LayoutControlItem2";
            _LayoutControlItem2.Size = new System.Drawing.Size(313, 24);
            _LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            _LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem41
            // 
            _LayoutControlItem41.Control = PracticeHoursStartTime;
            _LayoutControlItem41.CustomizationFormText = "Practice Hours - Start Time";
            _LayoutControlItem41.Location = new System.Drawing.Point(0, 162);
            _LayoutControlItem41.Name = "LayoutControlItem41";
            _LayoutControlItem41.Size = new System.Drawing.Size(321, 28);
            _LayoutControlItem41.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _LayoutControlItem41.Text = "Practice Hours - Start Time";
            _LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            _LayoutControlItem41.TextSize = new System.Drawing.Size(170, 20);
            _LayoutControlItem41.TextToControlDistance = 5;
            // 
            // LayoutControlItem42
            // 
            _LayoutControlItem42.Control = chkPracticeHrsOnly;
            _LayoutControlItem42.CustomizationFormText = "LayoutControlItem42";
            _LayoutControlItem42.Location = new System.Drawing.Point(332, 162);
            _LayoutControlItem42.Name = "LayoutControlItem42";
            _LayoutControlItem42.Size = new System.Drawing.Size(244, 27);
            _LayoutControlItem42.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _LayoutControlItem42.TextSize = new System.Drawing.Size(0, 0);
            _LayoutControlItem42.TextVisible = false;
            // 
            // LayoutControlItem43
            // 
            _LayoutControlItem43.Control = PracticeHoursEndTime;
            _LayoutControlItem43.CustomizationFormText = "Practice Hours - End Time";
            _LayoutControlItem43.Location = new System.Drawing.Point(0, 190);
            _LayoutControlItem43.Name = "LayoutControlItem43";
            _LayoutControlItem43.Size = new System.Drawing.Size(321, 28);
            _LayoutControlItem43.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _LayoutControlItem43.Text = "Practice Hours - End Time";
            _LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            _LayoutControlItem43.TextSize = new System.Drawing.Size(170, 20);
            _LayoutControlItem43.TextToControlDistance = 5;
            // 
            // _EmptySpaceItem12
            // 
            _EmptySpaceItem12.AllowHotTrack = false;
            _EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12";
            _EmptySpaceItem12.Location = new System.Drawing.Point(321, 162);
            _EmptySpaceItem12.Name = "EmptySpaceItem12";
            _EmptySpaceItem12.Size = new System.Drawing.Size(11, 83);
            _EmptySpaceItem12.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem12.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem44
            // 
            _LayoutControlItem44.Control = chkWorkWeekIncSaturday;
            _LayoutControlItem44.CustomizationFormText = "LayoutControlItem44";
            _LayoutControlItem44.Location = new System.Drawing.Point(0, 218);
            _LayoutControlItem44.Name = "LayoutControlItem44";
            _LayoutControlItem44.Size = new System.Drawing.Size(321, 27);
            _LayoutControlItem44.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _LayoutControlItem44.TextSize = new System.Drawing.Size(0, 0);
            _LayoutControlItem44.TextVisible = false;
            // 
            // _EmptySpaceItem13
            // 
            _EmptySpaceItem13.AllowHotTrack = false;
            _EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13";
            _EmptySpaceItem13.Location = new System.Drawing.Point(332, 189);
            _EmptySpaceItem13.Name = "EmptySpaceItem13";
            _EmptySpaceItem13.Size = new System.Drawing.Size(244, 29);
            _EmptySpaceItem13.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem13.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem45
            // 
            _LayoutControlItem45.Control = chkWorkWeekIncSunday;
            _LayoutControlItem45.CustomizationFormText = "LayoutControlItem45";
            _LayoutControlItem45.Location = new System.Drawing.Point(332, 218);
            _LayoutControlItem45.Name = "LayoutControlItem45";
            _LayoutControlItem45.Size = new System.Drawing.Size(244, 27);
            _LayoutControlItem45.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _LayoutControlItem45.TextSize = new System.Drawing.Size(0, 0);
            _LayoutControlItem45.TextVisible = false;
            // 
            // _EmptySpaceItem15
            // 
            _EmptySpaceItem15.AllowHotTrack = false;
            _EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15";
            _EmptySpaceItem15.Location = new System.Drawing.Point(576, 162);
            _EmptySpaceItem15.Name = "EmptySpaceItem15";
            _EmptySpaceItem15.Size = new System.Drawing.Size(50, 83);
            _EmptySpaceItem15.Spacing = new DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2);
            _EmptySpaceItem15.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem2
            // 
            _EmptySpaceItem2.AllowHotTrack = false;
            _EmptySpaceItem2.Location = new System.Drawing.Point(0, 245);
            _EmptySpaceItem2.Name = "EmptySpaceItem2";
            _EmptySpaceItem2.Size = new System.Drawing.Size(626, 23);
            _EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem3
            // 
            _EmptySpaceItem3.AllowHotTrack = false;
            _EmptySpaceItem3.Location = new System.Drawing.Point(0, 380);
            _EmptySpaceItem3.Name = "EmptySpaceItem3";
            _EmptySpaceItem3.Size = new System.Drawing.Size(626, 41);
            _EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem4
            // 
            _EmptySpaceItem4.AllowHotTrack = false;
            _EmptySpaceItem4.Location = new System.Drawing.Point(0, 445);
            _EmptySpaceItem4.Name = "EmptySpaceItem4";
            _EmptySpaceItem4.Size = new System.Drawing.Size(626, 30);
            _EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem1
            // 
            _EmptySpaceItem1.AllowHotTrack = false;
            _EmptySpaceItem1.Location = new System.Drawing.Point(0, 158);
            _EmptySpaceItem1.Name = "EmptySpaceItem1";
            _EmptySpaceItem1.Size = new System.Drawing.Size(640, 21);
            _EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // RepositoryItemColorEdit1
            // 
            RepositoryItemColorEdit1.AutoHeight = false;
            RepositoryItemColorEdit1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1";
            // 
            // GridColumn1
            // 
            GridColumn1.FieldName = "Id";
            GridColumn1.Name = "GridColumn1";
            // 
            // GridColumn2
            // 
            GridColumn2.ColumnEdit = RepositoryItemColorEdit1;
            GridColumn2.FieldName = "Color";
            GridColumn2.MaxWidth = 30;
            GridColumn2.MinWidth = 30;
            GridColumn2.Name = "GridColumn2";
            GridColumn2.Visible = true;
            GridColumn2.VisibleIndex = 0;
            GridColumn2.Width = 30;
            // 
            // GridColumn3
            // 
            GridColumn3.FieldName = "DisplayName";
            GridColumn3.Name = "GridColumn3";
            GridColumn3.Visible = true;
            GridColumn3.VisibleIndex = 1;
            // 
            // Options_AppointmentBook
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            Controls.Add(LayoutControl1);
            Name = "Options_AppointmentBook";
            Size = new System.Drawing.Size(660, 707);
            ((ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((ISupportInitialize)btnNotificationSound.Properties).EndInit();
            ((ISupportInitialize)chkNotifySound.Properties).EndInit();
            ((ISupportInitialize)chkShowAppointmentBookOnStartup.Properties).EndInit();
            ((ISupportInitialize)chkAllowPostDatedAppointments.Properties).EndInit();
            ((ISupportInitialize)chkAllowApptConflicts.Properties).EndInit();
            ((ISupportInitialize)chkShowAllDayAppointmentsInTimeCells.Properties).EndInit();
            ((ISupportInitialize)chkAllowAppointmentChangeConfirmation.Properties).EndInit();
            ((ISupportInitialize)ceShowHolidaysInAppointmentBook.Properties).EndInit();
            ((ISupportInitialize)chkShowCalendarButtons.Properties).EndInit();
            ((ISupportInitialize)chkShowApptBookNavBars.Properties).EndInit();
            ((ISupportInitialize)ConsultTypeColoursCheckBox.Properties).EndInit();
            ((ISupportInitialize)chkShowAppointmentNotes.Properties).EndInit();
            ((ISupportInitialize)chkShowClientPhonesInApptBook.Properties).EndInit();
            ((ISupportInitialize)chkShowIconsInApptBook.Properties).EndInit();
            ((ISupportInitialize)chkShowOutstandingBalance.Properties).EndInit();
            ((ISupportInitialize)chkShowReferralCount.Properties).EndInit();
            ((ISupportInitialize)AppointmentDefaultDuration.Properties).EndInit();
            ((ISupportInitialize)cboTimeScale.Properties).EndInit();
            ((ISupportInitialize)chkTimeScaleShowMinutes.Properties).EndInit();
            ((ISupportInitialize)ddCancelledAppointmentColor.Properties).EndInit();
            ((ISupportInitialize)StatusGridLookUpEdit.Properties).EndInit();
            ((ISupportInitialize)GridView1).EndInit();
            ((ISupportInitialize)PracticeHoursStartTime.Properties).EndInit();
            ((ISupportInitialize)chkPracticeHrsOnly.Properties).EndInit();
            ((ISupportInitialize)PracticeHoursEndTime.Properties).EndInit();
            ((ISupportInitialize)chkWorkWeekIncSaturday.Properties).EndInit();
            ((ISupportInitialize)chkWorkWeekIncSunday.Properties).EndInit();
            ((ISupportInitialize)LayoutControlGroup1).EndInit();
            ((ISupportInitialize)LayoutControlItem8).EndInit();
            ((ISupportInitialize)LayoutControlItem32).EndInit();
            ((ISupportInitialize)LayoutControlItem33).EndInit();
            ((ISupportInitialize)LayoutControlItem34).EndInit();
            ((ISupportInitialize)_lciAllowAppointmentChangeConfirmation).EndInit();
            ((ISupportInitialize)LayoutControlItem57).EndInit();
            ((ISupportInitialize)LayoutControlItem58).EndInit();
            ((ISupportInitialize)LayoutControlItem71).EndInit();
            ((ISupportInitialize)LayoutControlGroup6).EndInit();
            ((ISupportInitialize)LayoutControlItem35).EndInit();
            ((ISupportInitialize)LayoutControlItem36).EndInit();
            ((ISupportInitialize)LayoutControlItem37).EndInit();
            ((ISupportInitialize)LayoutControlItem38).EndInit();
            ((ISupportInitialize)LayoutControlItem39).EndInit();
            ((ISupportInitialize)LayoutControlItem40).EndInit();
            ((ISupportInitialize)_EmptySpaceItem14).EndInit();
            ((ISupportInitialize)LayoutControlItem46).EndInit();
            ((ISupportInitialize)LayoutControlItem47).EndInit();
            ((ISupportInitialize)_EmptySpaceItem16).EndInit();
            ((ISupportInitialize)_EmptySpaceItem17).EndInit();
            ((ISupportInitialize)LayoutControlItem48).EndInit();
            ((ISupportInitialize)LayoutControlItem50).EndInit();
            ((ISupportInitialize)_ddStatusDefault).EndInit();
            ((ISupportInitialize)_LayoutControlItem1).EndInit();
            ((ISupportInitialize)_LayoutControlItem2).EndInit();
            ((ISupportInitialize)_LayoutControlItem41).EndInit();
            ((ISupportInitialize)_LayoutControlItem42).EndInit();
            ((ISupportInitialize)_LayoutControlItem43).EndInit();
            ((ISupportInitialize)_EmptySpaceItem12).EndInit();
            ((ISupportInitialize)_LayoutControlItem44).EndInit();
            ((ISupportInitialize)_EmptySpaceItem13).EndInit();
            ((ISupportInitialize)_LayoutControlItem45).EndInit();
            ((ISupportInitialize)_EmptySpaceItem15).EndInit();
            ((ISupportInitialize)_EmptySpaceItem2).EndInit();
            ((ISupportInitialize)_EmptySpaceItem3).EndInit();
            ((ISupportInitialize)_EmptySpaceItem4).EndInit();
            ((ISupportInitialize)_EmptySpaceItem1).EndInit();
            ((ISupportInitialize)RepositoryItemColorEdit1).EndInit();
            ResumeLayout(false);

        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowAppointmentBookOnStartup
        {
            get
            {
                return _chkShowAppointmentBookOnStartup;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowAppointmentBookOnStartup = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowAppointmentBookOnStartup;

        internal virtual DevExpress.XtraEditors.CheckEdit chkAllowPostDatedAppointments
        {
            get
            {
                return _chkAllowPostDatedAppointments;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkAllowPostDatedAppointments = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkAllowPostDatedAppointments;

        internal virtual DevExpress.XtraEditors.CheckEdit chkAllowApptConflicts
        {
            get
            {
                return _chkAllowApptConflicts;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkAllowApptConflicts = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkAllowApptConflicts;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowAllDayAppointmentsInTimeCells
        {
            get
            {
                return _chkShowAllDayAppointmentsInTimeCells;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowAllDayAppointmentsInTimeCells = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowAllDayAppointmentsInTimeCells;

        internal virtual DevExpress.XtraEditors.CheckEdit chkAllowAppointmentChangeConfirmation
        {
            get
            {
                return _chkAllowAppointmentChangeConfirmation;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkAllowAppointmentChangeConfirmation = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkAllowAppointmentChangeConfirmation;

        internal virtual DevExpress.XtraEditors.CheckEdit ceShowHolidaysInAppointmentBook
        {
            get
            {
                return _ceShowHolidaysInAppointmentBook;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ceShowHolidaysInAppointmentBook = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _ceShowHolidaysInAppointmentBook;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowCalendarButtons
        {
            get
            {
                return _chkShowCalendarButtons;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowCalendarButtons = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowCalendarButtons;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowApptBookNavBars
        {
            get
            {
                return _chkShowApptBookNavBars;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowApptBookNavBars = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowApptBookNavBars;

        internal virtual DevExpress.XtraEditors.CheckEdit ConsultTypeColoursCheckBox
        {
            get
            {
                return _ConsultTypeColoursCheckBox;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ConsultTypeColoursCheckBox = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _ConsultTypeColoursCheckBox;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowAppointmentNotes
        {
            get
            {
                return _chkShowAppointmentNotes;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowAppointmentNotes = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowAppointmentNotes;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowClientPhonesInApptBook
        {
            get
            {
                return _chkShowClientPhonesInApptBook;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowClientPhonesInApptBook = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowClientPhonesInApptBook;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowIconsInApptBook
        {
            get
            {
                return _chkShowIconsInApptBook;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowIconsInApptBook = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowIconsInApptBook;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowOutstandingBalance
        {
            get
            {
                return _chkShowOutstandingBalance;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowOutstandingBalance = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowOutstandingBalance;

        internal virtual DevExpress.XtraEditors.CheckEdit chkShowReferralCount
        {
            get
            {
                return _chkShowReferralCount;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkShowReferralCount = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkShowReferralCount;

        internal virtual DevExpress.XtraEditors.SpinEdit AppointmentDefaultDuration
        {
            get
            {
                return _AppointmentDefaultDuration;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _AppointmentDefaultDuration = value;
            }
        }

        private DevExpress.XtraEditors.SpinEdit _AppointmentDefaultDuration;

        internal virtual DevExpress.XtraEditors.ComboBoxEdit cboTimeScale
        {
            get
            {
                return _cboTimeScale;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _cboTimeScale = value;
            }
        }

        private DevExpress.XtraEditors.ComboBoxEdit _cboTimeScale;

        internal virtual DevExpress.XtraEditors.CheckEdit chkTimeScaleShowMinutes
        {
            get
            {
                return _chkTimeScaleShowMinutes;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkTimeScaleShowMinutes = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkTimeScaleShowMinutes;

        internal virtual DevExpress.XtraEditors.ColorEdit ddCancelledAppointmentColor
        {
            get
            {
                return _ddCancelledAppointmentColor;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddCancelledAppointmentColor = value;
            }
        }

        private DevExpress.XtraEditors.ColorEdit _ddCancelledAppointmentColor;

        internal virtual DevExpress.XtraEditors.GridLookUpEdit StatusGridLookUpEdit
        {
            get
            {
                return _StatusGridLookUpEdit;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler EditValueChanged1 = new global::System.EventHandler(AppointmentStatusEdit1_EditValueChanged);
                global::System.EventHandler EditValueChanged2 = new global::System.EventHandler(StatusGridLookUpEdit_EditValueChanged);
                if (_StatusGridLookUpEdit is not null)
                {
                    _StatusGridLookUpEdit.EditValueChanged -= EditValueChanged1;
                    _StatusGridLookUpEdit.EditValueChanged -= EditValueChanged2;
                }

                _StatusGridLookUpEdit = value;
                if (_StatusGridLookUpEdit is not null)
                {
                    _StatusGridLookUpEdit.EditValueChanged += EditValueChanged1;
                    _StatusGridLookUpEdit.EditValueChanged += EditValueChanged2;
                }
            }
        }

        private DevExpress.XtraEditors.GridLookUpEdit _StatusGridLookUpEdit;

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemColorEdit RepositoryItemColorEdit1
        {
            get
            {
                return _RepositoryItemColorEdit1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _RepositoryItemColorEdit1 = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemColorEdit _RepositoryItemColorEdit1;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView GridView1
        {
            get
            {
                return _GridView1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridView1 = value;
            }
        }

        private DevExpress.XtraGrid.Views.Grid.GridView _GridView1;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            get
            {
                return _GridColumn1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn1 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn2
        {
            get
            {
                return _GridColumn2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn2 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn2;

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn3
        {
            get
            {
                return _GridColumn3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn3 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn3;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
                return _LayoutControlItem8;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem8 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem32
        {
            get
            {
                return _LayoutControlItem32;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem32 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem32;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem33
        {
            get
            {
                return _LayoutControlItem33;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem33 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem33;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem34
        {
            get
            {
                return _LayoutControlItem34;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem34 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem34;

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciAllowAppointmentChangeConfirmation
        {
            get
            {
                return _lciAllowAppointmentChangeConfirmation;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lciAllowAppointmentChangeConfirmation = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _lciAllowAppointmentChangeConfirmation;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem57
        {
            get
            {
                return _LayoutControlItem57;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem57 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem57;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem58
        {
            get
            {
                return _LayoutControlItem58;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem58 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem58;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem71
        {
            get
            {
                return _LayoutControlItem71;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem71 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem71;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup6
        {
            get
            {
                return _LayoutControlGroup6;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup6 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup6;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem35
        {
            get
            {
                return _LayoutControlItem35;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem35 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem35;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem36
        {
            get
            {
                return _LayoutControlItem36;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem36 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem36;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem37
        {
            get
            {
                return _LayoutControlItem37;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem37 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem37;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem38
        {
            get
            {
                return _LayoutControlItem38;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem38 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem38;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem39
        {
            get
            {
                return _LayoutControlItem39;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem39 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem39;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem40
        {
            get
            {
                return _LayoutControlItem40;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem40 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem40;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem14
        {
            get
            {
                return _EmptySpaceItem14;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem14 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem14;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem46
        {
            get
            {
                return _LayoutControlItem46;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem46 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem46;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem47
        {
            get
            {
                return _LayoutControlItem47;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem47 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem47;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem16
        {
            get
            {
                return _EmptySpaceItem16;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem16 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem16;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem17
        {
            get
            {
                return _EmptySpaceItem17;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem17 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem17;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem48
        {
            get
            {
                return _LayoutControlItem48;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem48 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem48;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem50
        {
            get
            {
                return _LayoutControlItem50;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem50 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem50;

        internal virtual DevExpress.XtraLayout.LayoutControlItem ddStatusDefault
        {
            get
            {
                return _ddStatusDefault;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddStatusDefault = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _ddStatusDefault;

        internal virtual DevExpress.XtraEditors.CheckEdit chkNotifySound
        {
            get
            {
                return _chkNotifySound;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkNotifySound = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkNotifySound;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

        internal virtual DevExpress.XtraEditors.ButtonEdit btnNotificationSound
        {
            get
            {
                return _btnNotificationSound;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler EditValueChanged1 = new global::System.EventHandler(chkNotifySound_CheckedChanged);
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler ButtonClick1 = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(btnNotificationSound_ButtonClick);
                global::System.EventHandler EditValueChanged2 = new global::System.EventHandler(btnNotificationSound_EditValueChanged);
                if (_btnNotificationSound is not null)
                {
                    _btnNotificationSound.EditValueChanged -= EditValueChanged1;
                    _btnNotificationSound.ButtonClick -= ButtonClick1;
                    _btnNotificationSound.EditValueChanged -= EditValueChanged2;
                }

                _btnNotificationSound = value;
                if (_btnNotificationSound is not null)
                {
                    _btnNotificationSound.EditValueChanged += EditValueChanged1;
                    _btnNotificationSound.ButtonClick += ButtonClick1;
                    _btnNotificationSound.EditValueChanged += EditValueChanged2;
                }
            }
        }

        private DevExpress.XtraEditors.ButtonEdit _btnNotificationSound;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;

        internal virtual DevExpress.XtraEditors.TimeEdit PracticeHoursStartTime
        {
            get
            {
                return _PracticeHoursStartTime;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PracticeHoursStartTime = value;
            }
        }

        private DevExpress.XtraEditors.TimeEdit _PracticeHoursStartTime;

        internal virtual DevExpress.XtraEditors.CheckEdit chkPracticeHrsOnly
        {
            get
            {
                return _chkPracticeHrsOnly;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkPracticeHrsOnly = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkPracticeHrsOnly;

        internal virtual DevExpress.XtraEditors.TimeEdit PracticeHoursEndTime
        {
            get
            {
                return _PracticeHoursEndTime;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PracticeHoursEndTime = value;
            }
        }

        private DevExpress.XtraEditors.TimeEdit _PracticeHoursEndTime;

        internal virtual DevExpress.XtraEditors.CheckEdit chkWorkWeekIncSaturday
        {
            get
            {
                return _chkWorkWeekIncSaturday;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkWorkWeekIncSaturday = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkWorkWeekIncSaturday;

        internal virtual DevExpress.XtraEditors.CheckEdit chkWorkWeekIncSunday
        {
            get
            {
                return _chkWorkWeekIncSunday;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkWorkWeekIncSunday = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit _chkWorkWeekIncSunday;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem41
        {
            get
            {
                return _LayoutControlItem41;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem41 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem41;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem42
        {
            get
            {
                return _LayoutControlItem42;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem42 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem42;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem43
        {
            get
            {
                return _LayoutControlItem43;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem43 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem43;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem12
        {
            get
            {
                return _EmptySpaceItem12;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem12 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem12;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem44
        {
            get
            {
                return _LayoutControlItem44;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem44 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem44;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem13
        {
            get
            {
                return _EmptySpaceItem13;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem13 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem13;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem45
        {
            get
            {
                return _LayoutControlItem45;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem45 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem45;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem15
        {
            get
            {
                return _EmptySpaceItem15;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem15 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem15;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem3;

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem4;

        public void LoadSettings()
        {
            vellaLix.MPPresenter.MPSettings mps = My.MyApplication.MPS;
            ceShowHolidaysInAppointmentBook.EditValue = mps.ShowOutlookHolidaysInAppointmentBook;
            PracticeHoursStartTime.EditValue = mps.WorkHoursStart;
            PracticeHoursEndTime.EditValue = mps.WorkHoursEnd;
            chkAllowApptConflicts.EditValue = mps.AllowConflictingAppointments;
            chkAllowAppointmentChangeConfirmation.EditValue = mps.AllowAppointmentChangeConfirmation;
            chkAllowPostDatedAppointments.EditValue = mps.AllowPostDatedAppointments;
            AppointmentDefaultDuration.EditValue = mps.AppointmentDefaultDuration;
            ddCancelledAppointmentColor.EditValue = mps.CancelledAppointmentColor;
            chkShowAppointmentNotes.EditValue = mps.ShowApptNotesInApptBook;
            chkShowAppointmentBookOnStartup.EditValue = mps.ShowAppointmentBookOnStartup;
            cboTimeScale.EditValue = mps.TimeRulerScale;
            chkTimeScaleShowMinutes.EditValue = mps.TimeRulerScaleShowMinutes;
            chkShowClientPhonesInApptBook.EditValue = mps.ShowClientPhonesInApptBook;
            chkShowIconsInApptBook.EditValue = mps.ShowImagesInApptBook;
            chkShowOutstandingBalance.EditValue = mps.ShowOutstandingBalance;
            chkShowReferralCount.EditValue = mps.ShowReferralCount;
            chkWorkWeekIncSaturday.Checked = mps.WorkWeekIncSaturday;
            chkWorkWeekIncSunday.Checked = mps.WorkWeekIncSunday;
            chkPracticeHrsOnly.Checked = mps.DisplayWorkHoursOnly;
            chkShowAllDayAppointmentsInTimeCells.Checked = mps.ShowAllDayAppointmentsInTimeCells;
            chkShowCalendarButtons.EditValue = mps.ShowCalendarButtons;
            chkShowApptBookNavBars.EditValue = mps.ShowCalendarNavigationTabs;
            btnNotificationSound.Text = mps.NotificationSound;
            chkNotifySound.Checked = mps.PlayNotificationSound;
            StatusGridLookUpEdit.EditValue = mps.StatusIDDefault;
            ConsultTypeColoursCheckBox.EditValue = mps.UseConsultTypeColours;
        }

        public void SaveSettings()
        {
            vellaLix.MPPresenter.MPSettings mps = My.MyApplication.MPS;
            mps.ShowOutlookHolidaysInAppointmentBook = Conversions.ToBoolean(ceShowHolidaysInAppointmentBook.EditValue);
            mps.WorkHoursStart = Conversions.ToDate(PracticeHoursStartTime.EditValue);
            mps.WorkHoursEnd = Conversions.ToDate(PracticeHoursEndTime.EditValue);
            mps.WorkWeekIncSunday = chkWorkWeekIncSunday.Checked;
            mps.WorkWeekIncSaturday = chkWorkWeekIncSaturday.Checked;
            mps.AllowConflictingAppointments = Conversions.ToBoolean(chkAllowApptConflicts.EditValue);
            mps.AllowAppointmentChangeConfirmation = Conversions.ToBoolean(chkAllowAppointmentChangeConfirmation.EditValue);
            mps.AllowPostDatedAppointments = Conversions.ToBoolean(chkAllowPostDatedAppointments.EditValue);
            mps.AppointmentDefaultDuration = Conversions.ToInteger(AppointmentDefaultDuration.EditValue);
            mps.CancelledAppointmentColor = (System.Drawing.Color)(ddCancelledAppointmentColor.EditValue ?? default(System.Drawing.Color));
            mps.ShowApptNotesInApptBook = Conversions.ToBoolean(chkShowAppointmentNotes.EditValue);
            mps.ShowAppointmentBookOnStartup = Conversions.ToBoolean(chkShowAppointmentBookOnStartup.EditValue);

            // If Display Work Hours Only state is different than it was originally...
                if (mps.DisplayWorkHoursOnly != chkPracticeHrsOnly.Checked)
            {
                // ..we need to update the Appt Book Layout
                mps.DisplayWorkHoursOnly = chkPracticeHrsOnly.Checked;
                AppointmentBookView appBook = MainForm.ApptBook;
                if (appBook is not null)
                {
                    if (appBook.Visible)
                    {
                        appBook.CalendarsUpdated();
                    }
                }
            }
            mps.ShowAllDayAppointmentsInTimeCells = chkShowAllDayAppointmentsInTimeCells.Checked;

            mps.ShowCalendarButtons = Conversions.ToBoolean(chkShowCalendarButtons.EditValue);
            mps.ShowCalendarNavigationTabs = Conversions.ToBoolean(chkShowApptBookNavBars.EditValue);
            mps.TimeRulerScale = Conversions.ToDecimal(cboTimeScale.EditValue);
            mps.TimeRulerScaleShowMinutes = Conversions.ToBoolean(chkTimeScaleShowMinutes.EditValue);
            mps.ShowClientPhonesInApptBook = Conversions.ToBoolean(chkShowClientPhonesInApptBook.EditValue);
            mps.ShowImagesInApptBook = Conversions.ToBoolean(chkShowIconsInApptBook.EditValue);
            mps.ShowOutstandingBalance = Conversions.ToBoolean(chkShowOutstandingBalance.EditValue);
            mps.ShowReferralCount = Conversions.ToBoolean(chkShowReferralCount.EditValue);
            mps.NotificationSound = btnNotificationSound.Text;
            mps.PlayNotificationSound = chkNotifySound.Checked;
            mps.ShowClientPhonesInApptBook = Conversions.ToBoolean(chkShowClientPhonesInApptBook.EditValue);
            mps.StatusIDDefault = Conversions.ToInteger(StatusGridLookUpEdit.EditValue);
            mps.UseConsultTypeColours = Conversions.ToBoolean(ConsultTypeColoursCheckBox.EditValue);
        }

        private void chkNotifySound_CheckedChanged(object sender, EventArgs e)
        {
            if (chkNotifySound.Checked)
            {
                btnNotificationSound.Enabled = true;
                if (string.IsNullOrEmpty(btnNotificationSound.Text))
                {
                    BrowseForNotificationSound();
                }
            }
            else
            {
                btnNotificationSound.Enabled = false;
            }
        }

        private void btnNotificationSound_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            BrowseForNotificationSound();
        }

        private void BrowseForNotificationSound()
        {
            var newOfd = new global::System.Windows.Forms.OpenFileDialog();
            {
                var withBlock = newOfd;
                withBlock.InitialDirectory = My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                withBlock.Multiselect = false;
                withBlock.FileName = "";
                withBlock.Filter = "Wave (Audio) files (*.WAV)|*.WAV";
                withBlock.Title = "Please select a file...";
                withBlock.SupportMultiDottedExtensions = false;
                withBlock.ShowReadOnly = false;
                withBlock.ShowHelp = false;

                if (withBlock.ShowDialog() == global::System.Windows.Forms.DialogResult.OK & Conversions.ToString(withBlock.FileName) != Conversions.ToString(""))
                {
                    // Filename to Open
                    My.MyApplication.MPS.NotificationSound = withBlock.FileName;
                    btnNotificationSound.Text = withBlock.FileName;
                }
            }
        }

        private void AppointmentStatusEdit1_EditValueChanged(object sender, EventArgs e)
        {
            vellaLix.MPPresenter.MPSettings.SetRegistryValue(nameof(vellaLix.MPPresenter.MPSettings.StatusIDDefault), StatusGridLookUpEdit.EditValue.ToString());
        }

        private void StatusGridLookUpEdit_EditValueChanged(object sender, EventArgs e)
        {
            if (Conversions.ToString(StatusGridLookUpEdit.EditValue) != Conversions.ToString(""))
            {
                My.MyApplication.MPS.StatusIDDefault = Conversions.ToInteger(StatusGridLookUpEdit.EditValue);
            }
        }

        private void btnNotificationSound_EditValueChanged(object sender, EventArgs e)
        {
            if (!string.IsNullOrEmpty(btnNotificationSound.Text))
            {
                chkNotifySound.Checked = true;
            }
            else
            {
                chkNotifySound.Checked = false;
            }
        }

        private void Options_AppointmentBook_Load(object sender, EventArgs e)
        {
            StatusGridLookUpEdit.Properties.DataSource = StatusList;
        }

        private DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentStatus> _statusList;

        public DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentStatus> StatusList
        {
            get
            {
                if (_statusList is null)
                {
                    _statusList = GetStatusList();
                }

                return _statusList;
            }
        }

        private DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentStatus> GetStatusList()
        {
            var context = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer);

            return new DevExpress.Xpo.XPCollection<vellaLix.Data.AppointmentStatus>(context, new DevExpress.Data.Filtering.BinaryOperator(vellaLix.Data.AppointmentStatus.Fields.Inactive.PropertyName, false));
        }

        public bool ApplyChanges()
        {
            SaveSettings();
            return default;
        }
    }
}
