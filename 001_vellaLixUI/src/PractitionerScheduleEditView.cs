/*
 * Dialog for editing a practitioner's availability appointment on a scheduler, backed by a
 * presenter that holds the edited values. The constructor keeps the parent schedule view, its
 * scheduler control and the appointment, then builds the controls and copies the presenter's
 * values into them through UpdateForm. Editor change handlers push edits back to the presenter
 * unless updates are suspended, and UpdateIntervalControls copies the presenter's interval back to
 * the editors. A nesting counter stops these two directions from feeding each other. OK checks the
 * interval and the location, writes every field to the presenter, closes the form and applies the
 * changes.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler.UI;
using vellaLix.UI.My;
using vellaLix.MPPresenter;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;


namespace vellaLix.UI
{
    public partial class PractitionerScheduleEditView : DevExpress.XtraEditors.XtraForm, IPractitionerScheduleEditView
	{
        /// <summary>
        /// Single source of the edited values: the form reads Start, End, ResourceId, LabelKey,
        /// Description and AllDay from it and writes user edits back.
        /// </summary>
        private PractitionerScheduleEditPresenter presenter;

        /// <summary>
        /// schedular must be set before UpdateForm runs, because UpdateForm reads schedular.Storage
        /// for the location editor.
        /// </summary>
        public PractitionerScheduleEditView(PractitionerSchedule practitionerView, Appointment formapt, bool openRecurrenceForm)
        {
            FormClosing += AppointmentEditView_FormClosing;
            Load += AppointmentEdit_Load;

            Activated += AppointmentEditView_Activated;

            _parentForm = practitionerView;

            _openRecurrenceForm = openRecurrenceForm;
            _apt = formapt;

            schedular = practitionerView.SchedulerControl1;

            presenter = new PractitionerScheduleEditPresenter(this);

            // The designer code assigns EditValue on editors whose change handlers are already
            // wired through the property setters; suspending first makes those handlers skip
            // presenter writes and makes UpdateIntervalControls return early.
            SuspendUpdate();
            try
            {
                InitializeComponent();
            }
            finally
            {
                this.ResumeUpdate();
            }

            Icon = My.Resources.Resources.bpa;
            UpdateForm();

        }

        /// <summary>
        /// Dispose disposes and nulls these three references, so the parent view and the scheduler
        /// control go away along with this dialog.
        /// </summary>
        private DevExpress.XtraScheduler.Appointment _apt;
        private MPPresenter.MPSchedulerControl _schedular;
        private PractitionerSchedule _parentForm;

        /// <summary>
        /// One-shot request, consumed on the first Activated event.
        /// </summary>
        private bool _openRecurrenceForm;
        /// <summary>
        /// Nesting depth of programmatic updates; any value above zero means the editors are being
        /// filled from code, not by the user.
        /// </summary>
        private int suspendUpdateCount;
        private bool DisableClose;

        public DevExpress.XtraScheduler.Appointment apt
        {
            get { return _apt; }
            set { _apt = value; }
        }

        public MPPresenter.MPSchedulerControl schedular
        {
            get { return _schedular; }
            set { _schedular = value; }
        }

        /// <summary>
        /// Closing is cancelled only while DisableClose is true.
        /// </summary>
        private void AppointmentEditView_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (DisableClose)
                e.Cancel = true;
        }

        private void AppointmentEdit_Load(object sender, EventArgs e)
        {
            GetPractitioners();

            cboPractitioner.Properties.Buttons[0].Visible = true;
            cboPractitioner.Enabled = true;

        }

        protected bool IsUpdateSuspended
        {
            get { return suspendUpdateCount > 0; }
        }

        protected void SuspendUpdate()
        {
            suspendUpdateCount += 1;
        }

        protected void ResumeUpdate()
        {
            // Guarded so an extra ResumeUpdate cannot push the counter below zero.
            if (suspendUpdateCount > 0)
                suspendUpdateCount -= 1;
        }

        private void btnAddRec_Click(object sender, EventArgs e)
        {
            OnRecurrenceButton();
        }

        private void OnRecurrenceButton()
        {
            ShowRecurrenceForm();
        }

        /// <summary>
        /// Does nothing when the scheduler does not support recurrence. The recurrence form
        /// returning Abort removes the recurrence; any other result, Cancel included, goes through
        /// ApplyRecurrence. The form is refreshed only when the presenter's edited copy no longer
        /// equals the snapshot taken before the dialog opened.
        /// </summary>
        private void ShowRecurrenceForm()
        {
            if (schedular.SupportsRecurrence)
            {
                DevExpress.XtraScheduler.Appointment copyApt = presenter.EditedAppointmentCopy;
                Appointment pattern = presenter.EditedPattern;
                Appointment recurrenceApt = presenter.PrepareToRecurrenceEdit();
				// Open the form
                var form = new AppointmentRecurrenceForm(recurrenceApt, schedular.OptionsView.FirstDayOfWeek, presenter);
                form.LookAndFeel.ParentLookAndFeel = base.LookAndFeel.ParentLookAndFeel;
                DialogResult dlgResult = form.ShowDialog(this);
                form.Dispose();
                if (dlgResult == DialogResult.Abort)   // Remove recurrence
                {
                    presenter.RemoveRecurrence();
                }
                else
                {
                    presenter.ApplyRecurrence(recurrenceApt);
                    if (!object.Equals(presenter.EditedAppointmentCopy, copyApt))
                        UpdateForm();
                }
                UpdateIntervalControls();
            }

        }

        /// <summary>
        /// Requires valid times and a selected location before anything is written to the
        /// presenter.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e)
        {
            if (DateTimesOK())
            {
                if (Information.IsNothing((object)edLabel.AppointmentLabel))
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("Please select a Location before continuing", "No Location Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    return;
                }
                Cursor.Current = Cursors.WaitCursor;
                presenter.SetStatus(Appointments.Statuses.GetById(2));   // Always set the status to "Busy" first
                presenter.SetLabel(edLabel.AppointmentLabel);
                presenter.Description = txtAppointmentNotes.Text;
                // A location named "Room 2" gives the subject "Available - Room 2".
                presenter.Subject = "Available - " + edLabel.AppointmentLabel.DisplayName;
                // EditValue holds the lookup's value member, CalendarVisibilityPractitionerID.
                presenter.ResourceId = (Int32)cboPractitioner.EditValue;
                // The date part of the date editor plus the time of day of the time editor, so a
                // date with 9:30 AM becomes that date at 9:30.
                presenter.Start = (dtStart.DateTime + timeStart.Time.TimeOfDay);
                presenter.End = (dtEnd.DateTime + timeEnd.Time.TimeOfDay);
                presenter.AllDay = false;

                Close();
                presenter.ApplyChanges();

                Cursor.Current = Cursors.Default;
            }

        }

        /// <summary>
        /// Start and end dates must be equal, and the start time must not be later than the end
        /// time. Equal times pass: 9:00 to 9:00 is accepted, while 10:00 to 9:00 is rejected.
        /// </summary>
        private bool DateTimesOK()
        {
            if (DateTime.Compare(dtEnd.DateTime, dtStart.DateTime) != 0)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Available hours cannot span multiple days\r\nStart and End dates of the selected time period must be the same.", "Available Hours", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            }
            else if (DateTime.Compare(timeStart.Time, timeEnd.Time) > 0)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Start time must be prior to End time", "Available Hours", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            }
            else
            {
                return true;
            }

        }

        /// <summary>
        /// The label lookup uses presenter.LabelKey, and any exception from it is caught and
        /// dropped. UpdateIntervalControls is called only after ResumeUpdate, because it returns
        /// early while updates are suspended.
        /// </summary>
        public void UpdateForm()
        {
            // If the label can't be found the user will see a blank label -
            // they can select an existing label and save the appointment
            SuspendUpdate();
            try
            {
                edLabel.Storage = schedular.Storage;
                try
                {
                    edLabel.AppointmentLabel = schedular.Storage.Appointments.Labels.GetById(presenter.LabelKey);
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception errorOnEditLabel = ex;
                    ProjectData.ClearProjectError();
                }
                cboPractitioner.EditValue = RuntimeHelpers.GetObjectValue(presenter.ResourceId);
                dtStart.DateTime = presenter.Start.Date;
                dtEnd.DateTime = presenter.End.Date;
                // The time editors carry only a time of day on DateTime.MinValue; a start of 14:30
                // becomes 14:30 on the first day of year 1.
                timeStart.Time = DateTime.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks);
                timeEnd.Time = DateTime.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks);
                txtAppointmentNotes.Text = presenter.Description;
            }
            finally
            {
                ResumeUpdate();
            }
            UpdateIntervalControls();
        }

        /// <summary>
        /// The flag is cleared before the recurrence form opens, so later activations, such as when
        /// that modal form closes, do not open it again.
        /// </summary>
        private void AppointmentEditView_Activated(object sender, EventArgs e)
        {
            if (_openRecurrenceForm)
            {
                _openRecurrenceForm = false;
                this.OnRecurrenceButton();
            }
        }

        /// <summary>
        /// Reloads the editors from the presenter and disables them for all-day appointments. The
        /// change events raised by its own assignments find updates suspended and write nothing
        /// back.
        /// </summary>
        public void UpdateIntervalControls()
        {
            if (IsUpdateSuspended)
                return;
            SuspendUpdate();
            try
            {
                dtStart.DateTime = presenter.Start.Date;
                dtEnd.DateTime = presenter.End.Date;
                timeStart.Time = System.DateTime.MinValue.AddTicks(presenter.Start.TimeOfDay.Ticks);
                timeEnd.EditValue = System.DateTime.MinValue.AddTicks(presenter.End.TimeOfDay.Ticks);
                dtStart.Enabled = !presenter.AllDay;
                dtEnd.Enabled = !presenter.AllDay;
                timeStart.Enabled = !presenter.AllDay;
                timeEnd.Enabled = !presenter.AllDay;
            }
            finally
            {
                ResumeUpdate();
            }
        }


        /// <summary>
        /// Recomputes presenter.Start from both start editors, then reloads the editors from the
        /// presenter.
        /// </summary>
        private void dtStart_EditValueChanged(object sender, EventArgs e)
        {
            if (IsUpdateSuspended == false)
            {
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay;
            }

            UpdateIntervalControls();
        }

        private void timeStart_EditValueChanged(object sender, EventArgs e)
        {

            if (IsUpdateSuspended == false)
            {
                presenter.Start = dtStart.DateTime.Date + timeStart.Time.TimeOfDay;
            }

            UpdateIntervalControls();
        }

        /// <summary>
        /// An end earlier than the start is rejected by putting the presenter's end back into the
        /// editor; with a start of 10:00, choosing 9:00 reverts to the previous end.
        /// </summary>
        private void timeEnd_EditValueChanged(object sender, EventArgs e)
        {

            if (IsUpdateSuspended == false)
            {
                if (IsIntervalValid())
                {
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay;
                }
                else
                {
                    timeEnd.EditValue = presenter.End.TimeOfDay;
                }
            }

        }

        private void dtEnd_EditValueChanged(object sender, EventArgs e)
        {
            if (IsUpdateSuspended == false)
            {
                if (IsIntervalValid())
                    presenter.End = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay;
                else
                    dtEnd.EditValue = presenter.End.Date;
            }

        }

        /// <summary>
        /// The date plus the time-of-day ticks on each side; an end equal to the start counts as
        /// valid.
        /// </summary>
        public bool IsIntervalValid()
        {
            var startDateTime = dtStart.DateTime.AddTicks(timeStart.Time.TimeOfDay.Ticks);
            var endDateTime = dtEnd.DateTime.AddTicks(timeEnd.Time.TimeOfDay.Ticks);
            return (DateTime.Compare(endDateTime, startDateTime) >= 0);
        }

        protected AppointmentStorage Appointments
        {
            get { return schedular.Storage.Appointments; }
        }

        /// <summary>
        /// Binds the practitioner lookup to the presenter's rows, keyed by practitioner id and
        /// showing the full name.
        /// </summary>
        public void GetPractitioners()
        {
            var dr = presenter.GetPractitioners();

            cboPractitioner.Properties.ValueMember = "CalendarVisibilityPractitionerID";
            cboPractitioner.Properties.DisplayMember = "CalendarPractitionerFullName";
            cboPractitioner.Properties.DataSource = dr;
            cboPractitioner.Properties.ShowHeader = false;

        }

        /// <summary>
        /// The user id and the work-hour and default-status values below come from application-wide
        /// objects, not from this form's controls.
        /// </summary>
        public int UserID
        {
            get { return My.MyApplication.CurrentUser.UserID; }
        }

        public TimeSpan WorkHoursEndTime
        {
            get { return My.MyApplication.MPS.WorkHoursEnd.TimeOfDay; }
        }

        public TimeSpan WorkHoursStartTime
        {
            get { return My.MyApplication.MPS.WorkHoursStart.TimeOfDay; }
        }

        /// <summary>
        /// Only clears the flag; the button's DialogResult of Cancel is what closes the dialog.
        /// </summary>
        private void btnCancel_Click(object sender, EventArgs e)
        {
            DisableClose = false;
        }

        public int StatusIDDefault
        {
            get { return My.MyApplication.MPS.StatusIDDefault; }
        }
    }
}
