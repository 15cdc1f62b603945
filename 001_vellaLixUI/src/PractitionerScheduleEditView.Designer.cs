using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class PractitionerScheduleEditView
    {

		protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }

                // DevExpress: This is added by me to make sure the
                // underlying parent form doesn't stay open
                if (_parentForm != null)
                {
                    _parentForm.Dispose();
                    _parentForm = null;
                }

                if ((_apt != null))
                {
                    _apt.Dispose();
                    _apt = null;
                }

                if (_schedular != null)
                {
                    _schedular.Dispose();
                    _schedular = null;
                }
            }


            base.Dispose(disposing);
        }

        private System.ComponentModel.IContainer components;

        private DevExpress.XtraEditors.DateEdit _dtStart;

        internal virtual DevExpress.XtraEditors.DateEdit dtStart
        {
            get { return _dtStart; }
            set
            {
                if (_dtStart != null)
                    _dtStart.EditValueChanged -= dtStart_EditValueChanged;
                _dtStart = value;
                if (_dtStart != null)
                    _dtStart.EditValueChanged += dtStart_EditValueChanged;
            }
        }

        private DevExpress.XtraEditors.DateEdit _dtEnd;

        internal virtual DevExpress.XtraEditors.DateEdit dtEnd
        {
            get { return _dtEnd; }
            set
            {
                if (_dtEnd != null)
                    _dtEnd.EditValueChanged -= dtEnd_EditValueChanged;
                _dtEnd = value;
                if (_dtEnd != null)
                    _dtEnd.EditValueChanged += dtEnd_EditValueChanged;
            }
        }

        private DevExpress.XtraEditors.TimeEdit _timeStart;

        internal virtual DevExpress.XtraEditors.TimeEdit timeStart
        {
            get { return _timeStart; }
            set
            {
                if (_timeStart != null)
                    _timeStart.EditValueChanged -= timeStart_EditValueChanged;
                _timeStart = value;
                if (_timeStart != null)
                    _timeStart.EditValueChanged += timeStart_EditValueChanged;
            }
        }

        private DevExpress.XtraEditors.TimeEdit _timeEnd;

        internal virtual DevExpress.XtraEditors.TimeEdit timeEnd
        {
            get { return _timeEnd; }
            set
            {
                if (_timeEnd != null)
                    _timeEnd.EditValueChanged -= timeEnd_EditValueChanged;
                _timeEnd = value;
                if (_timeEnd != null)
                    _timeEnd.EditValueChanged += timeEnd_EditValueChanged;
            }
        }

        internal virtual DevExpress.XtraScheduler.UI.AppointmentLabelEdit edLabel { get; set; }

        private DevExpress.XtraEditors.SimpleButton _btnRecurrence;

        internal virtual DevExpress.XtraEditors.SimpleButton btnRecurrence
        {
            get { return _btnRecurrence; }
            set
            {
                if (_btnRecurrence != null)
                    _btnRecurrence.Click -= btnAddRec_Click;
                _btnRecurrence = value;
                if (_btnRecurrence != null)
                    _btnRecurrence.Click += btnAddRec_Click;
            }
        }

        private DevExpress.XtraEditors.SimpleButton _btnOK;

        internal virtual DevExpress.XtraEditors.SimpleButton btnOK
        {
            get { return _btnOK; }
            set
            {
                if (_btnOK != null)
                    _btnOK.Click -= btnOK_Click;
                _btnOK = value;
                if (_btnOK != null)
                    _btnOK.Click += btnOK_Click;
            }
        }
        internal virtual DevExpress.XtraEditors.LabelControl lblStart { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl lblEnd { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl lblLabel { get; set; }

        private DevExpress.XtraEditors.SimpleButton _btnCancel;

        internal virtual DevExpress.XtraEditors.SimpleButton btnCancel
        {
            get { return _btnCancel; }
            set
            {
                if (_btnCancel != null)
                    _btnCancel.Click -= btnCancel_Click;
                _btnCancel = value;
                if (_btnCancel != null)
                    _btnCancel.Click += btnCancel_Click;
            }
        }
        internal virtual DevExpress.XtraEditors.LabelControl Label4 { get; set; }
        internal virtual DevExpress.XtraEditors.LabelControl lblApptNotes { get; set; }

        internal virtual DevExpress.XtraEditors.LookUpEdit cboPractitioner { get; set; }

        private DevExpress.XtraEditors.MemoExEdit _txtAppointmentNotes;

        internal virtual DevExpress.XtraEditors.MemoExEdit txtAppointmentNotes
        {
            get { return _txtAppointmentNotes; }
            set { _txtAppointmentNotes = value; }
        }

        [System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
        {
            this.dtStart = new DevExpress.XtraEditors.DateEdit();
            this.dtEnd = new DevExpress.XtraEditors.DateEdit();
            this.timeStart = new DevExpress.XtraEditors.TimeEdit();
            this.timeEnd = new DevExpress.XtraEditors.TimeEdit();
            this.edLabel = new DevExpress.XtraScheduler.UI.AppointmentLabelEdit();
            this.btnRecurrence = new DevExpress.XtraEditors.SimpleButton();
            this.btnOK = new DevExpress.XtraEditors.SimpleButton();
            this.lblStart = new DevExpress.XtraEditors.LabelControl();
            this.lblEnd = new DevExpress.XtraEditors.LabelControl();
            this.lblLabel = new DevExpress.XtraEditors.LabelControl();
            this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
            this.Label4 = new DevExpress.XtraEditors.LabelControl();
            this.lblApptNotes = new DevExpress.XtraEditors.LabelControl();
            this.cboPractitioner = new DevExpress.XtraEditors.LookUpEdit();
            this.txtAppointmentNotes = new DevExpress.XtraEditors.MemoExEdit();
            ((System.ComponentModel.ISupportInitialize)this.dtStart.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dtStart.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dtEnd.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dtEnd.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.timeStart.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.timeEnd.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.edLabel.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.cboPractitioner.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtAppointmentNotes.Properties).BeginInit();
            this.SuspendLayout();
            // 
            // dtStart
            // 
            this.dtStart.EditValue = null;
            this.dtStart.Location = new System.Drawing.Point(123, 16);
            this.dtStart.Name = "dtStart";
            this.dtStart.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dtStart.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dtStart.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret;
            this.dtStart.Size = new System.Drawing.Size(100, 20);
            this.dtStart.TabIndex = 4;
            // 
            // dtEnd
            // 
            this.dtEnd.EditValue = null;
            this.dtEnd.Location = new System.Drawing.Point(123, 42);
            this.dtEnd.Name = "dtEnd";
            this.dtEnd.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dtEnd.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dtEnd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret;
            this.dtEnd.Size = new System.Drawing.Size(100, 20);
            this.dtEnd.TabIndex = 6;
            // 
            // timeStart
            // 
            this.timeStart.EditValue = new System.DateTime(2006, 6, 3, 0, 0, 0, 0);
            this.timeStart.Location = new System.Drawing.Point(229, 16);
            this.timeStart.Name = "timeStart";
            this.timeStart.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton()});
            this.timeStart.Properties.DisplayFormat.FormatString = "h:mm tt";
            this.timeStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeStart.Properties.EditFormat.FormatString = "h:mm tt";
            this.timeStart.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeStart.Properties.Mask.EditMask = "h:mm tt";
            this.timeStart.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.timeStart.Size = new System.Drawing.Size(100, 20);
            this.timeStart.TabIndex = 5;
            // 
            // timeEnd
            // 
            this.timeEnd.EditValue = new System.DateTime(2006, 6, 3, 0, 0, 0, 0);
            this.timeEnd.Location = new System.Drawing.Point(229, 42);
            this.timeEnd.Name = "timeEnd";
            this.timeEnd.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton()});
            this.timeEnd.Properties.DisplayFormat.FormatString = "h:mm tt";
            this.timeEnd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeEnd.Properties.EditFormat.FormatString = "h:mm tt";
            this.timeEnd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.timeEnd.Properties.Mask.EditMask = "h:mm tt";
            this.timeEnd.Properties.Mask.UseMaskAsDisplayFormat = true;
            this.timeEnd.Size = new System.Drawing.Size(100, 20);
            this.timeEnd.TabIndex = 7;
            // 
            // edLabel
            // 
            this.edLabel.Location = new System.Drawing.Point(123, 97);
            this.edLabel.Name = "edLabel";
            this.edLabel.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.edLabel.Properties.NullText = "<Select a Location>";
            this.edLabel.Properties.NullValuePrompt = "<Select a Location>";
            this.edLabel.Properties.NullValuePromptShowForEmptyValue = true;
            this.edLabel.Size = new System.Drawing.Size(287, 20);
            this.edLabel.TabIndex = 9;
            // 
            // btnRecurrence
            // 
            this.btnRecurrence.Image = My.Resources.Resources.reload_16;
            this.btnRecurrence.Location = new System.Drawing.Point(18, 167);
            this.btnRecurrence.Name = "btnRecurrence";
            this.btnRecurrence.Size = new System.Drawing.Size(92, 23);
            this.btnRecurrence.TabIndex = 16;
            this.btnRecurrence.Text = "Recurrence";
            // 
            // btnOK
            // 
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Image = My.Resources.Resources.ok_16;
            this.btnOK.Location = new System.Drawing.Point(352, 167);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(75, 23);
            this.btnOK.TabIndex = 19;
            this.btnOK.Text = "OK";
            // 
            // lblStart
            // 
            this.lblStart.Location = new System.Drawing.Point(15, 19);
            this.lblStart.Name = "lblStart";
            this.lblStart.Size = new System.Drawing.Size(49, 13);
            this.lblStart.TabIndex = 3;
            this.lblStart.Text = "Start Time";
            // 
            // lblEnd
            // 
            this.lblEnd.Location = new System.Drawing.Point(15, 45);
            this.lblEnd.Name = "lblEnd";
            this.lblEnd.Size = new System.Drawing.Size(43, 13);
            this.lblEnd.TabIndex = 6;
            this.lblEnd.Text = "End Time";
            // 
            // lblLabel
            // 
            this.lblLabel.Location = new System.Drawing.Point(15, 100);
            this.lblLabel.Name = "lblLabel";
            this.lblLabel.Size = new System.Drawing.Size(40, 13);
            this.lblLabel.TabIndex = 19;
            this.lblLabel.Text = "Location";
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Image = My.Resources.Resources.cancel_16;
            this.btnCancel.Location = new System.Drawing.Point(435, 167);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(75, 23);
            this.btnCancel.TabIndex = 20;
            this.btnCancel.Text = "Cancel";
            // 
            // Label4
            // 
            this.Label4.Location = new System.Drawing.Point(15, 74);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(55, 13);
            this.Label4.TabIndex = 9;
            this.Label4.Text = "Practitioner";
            // 
            // lblApptNotes
            // 
            this.lblApptNotes.Location = new System.Drawing.Point(15, 128);
            this.lblApptNotes.Name = "lblApptNotes";
            this.lblApptNotes.Size = new System.Drawing.Size(28, 13);
            this.lblApptNotes.TabIndex = 13;
            this.lblApptNotes.Text = "Notes";
            // 
            // cboPractitioner
            // 
            this.cboPractitioner.Location = new System.Drawing.Point(123, 71);
            this.cboPractitioner.Name = "cboPractitioner";
            this.cboPractitioner.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.cboPractitioner.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[]{new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CalendarVisibilityPractitionerID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("CalendarPractitionerFullName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.cboPractitioner.Properties.NullText = "<Select a Practitioner>";
            this.cboPractitioner.Properties.ShowHeader = false;
            this.cboPractitioner.Size = new System.Drawing.Size(240, 20);
            this.cboPractitioner.TabIndex = 8;
            // 
            // txtAppointmentNotes
            // 
            this.txtAppointmentNotes.Location = new System.Drawing.Point(123, 125);
            this.txtAppointmentNotes.Name = "txtAppointmentNotes";
            this.txtAppointmentNotes.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[]{new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.txtAppointmentNotes.Properties.PopupFormSize = new System.Drawing.Size(386, 150);
            this.txtAppointmentNotes.Properties.ShowIcon = false;
            this.txtAppointmentNotes.Size = new System.Drawing.Size(386, 20);
            this.txtAppointmentNotes.TabIndex = 10;
            // 
            // PractitionerScheduleEditView
            // 
            this.ClientSize = new System.Drawing.Size(520, 203);
            this.Controls.Add(this.txtAppointmentNotes);
            this.Controls.Add(this.cboPractitioner);
            this.Controls.Add(this.lblApptNotes);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.lblLabel);
            this.Controls.Add(this.lblEnd);
            this.Controls.Add(this.lblStart);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnRecurrence);
            this.Controls.Add(this.timeEnd);
            this.Controls.Add(this.timeStart);
            this.Controls.Add(this.dtEnd);
            this.Controls.Add(this.dtStart);
            this.Controls.Add(this.edLabel);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "PractitionerScheduleEditView";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Available for Appointments...";
            ((System.ComponentModel.ISupportInitialize)this.dtStart.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dtStart.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dtEnd.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dtEnd.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.timeStart.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.timeEnd.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.edLabel.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.cboPractitioner.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtAppointmentNotes.Properties).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
    }
}
