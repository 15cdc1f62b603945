/*
 * Drives an appointment edit form for a scheduler and passes the edited values to an
 * AppointmentEditPresenter. The constructor subscribes the form's events, builds the designer
 * controls, and creates the presenter around the data row behind the scheduler appointment.
 * Construction runs while an update-suspension counter is raised, and UpdateForm runs only after
 * it drops. On load the form fills its lookup lists and works out the client. It then either loads
 * that client's referral, balance and status, or picks a default location from the practitioner's
 * available hours along with a default status. A recurrence button opens a modal dialog whose
 * result the presenter applies to the appointment or uses to remove its recurrence.
 */
using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.XtraBars;
using DevExpress.XtraCharts;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraLayout;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.UI;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    public partial class AppointmentEditView_Grid : DevExpress.XtraEditors.XtraForm, IAppointmentEdit
    {
        /// <summary>
        /// Each control wrapper from here through LayoutControlItem9 pairs a plain getter with a
        /// setter marked MethodImplOptions.Synchronized, so each assignment locks on the form
        /// instance while reads do not lock.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem38
        {
            get
            {
                return _LayoutControlItem38;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem38 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem17
        {
            get
            {
                return _EmptySpaceItem17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem17 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem12
        {
            get
            {
                return _EmptySpaceItem12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem12 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem16
        {
            get
            {
                return _EmptySpaceItem16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem16 = value;
            }
        }

        /// <summary>
        /// Memo editor placed in lcgNotesForCasualType, a group that AppointmentEdit_Load sets to
        /// LayoutVisibility.Never, so these notes stay hidden after load unless other code shows
        /// the group again.
        /// </summary>
        internal virtual DevExpress.XtraEditors.MemoEdit meNotesCasual
        {
            get
            {
                return _meNotesCasual;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _meNotesCasual = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem18
        {
            get
            {
                return _EmptySpaceItem18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem18 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgReferrals
        {
            get
            {
                return _lcgReferrals;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lcgReferrals = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciTypeSelectionGroup
        {
            get
            {
                return _lciTypeSelectionGroup;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciTypeSelectionGroup = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgAppointmentType
        {
            get
            {
                return _lcgAppointmentType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lcgAppointmentType = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem esiOR
        {
            get
            {
                return _esiOR;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _esiOR = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5
        {
            get
            {
                return _EmptySpaceItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem5 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6
        {
            get
            {
                return _EmptySpaceItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem6 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        /// <summary>
        /// Load hides this group outright with LayoutVisibility.Never instead of only collapsing
        /// it.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgNotesForCasualType
        {
            get
            {
                return _lcgNotesForCasualType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lcgNotesForCasualType = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.Xpo.XPCollection XpCollection1
        {
            get
            {
                return _XpCollection1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _XpCollection1 = value;
            }
        }

        /// <summary>
        /// SetAppointmentLocation writes the looked-up label here right after handing the same
        /// label to the presenter, so the editor and the presenter start out with the same
        /// location.
        /// </summary>
        internal virtual DevExpress.XtraScheduler.UI.AppointmentLabelEdit edLabel
        {
            get
            {
                return _edLabel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _edLabel = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider DxErrorProvider1
        {
            get
            {
                return _DxErrorProvider1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DxErrorProvider1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit txtProviderNo
        {
            get
            {
                return _txtProviderNo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtProviderNo = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
                return _LayoutControlItem8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem8 = value;
            }
        }

        /// <summary>
        /// SetAppointmentStatus fills this editor the same way, right after giving the presenter
        /// the status looked up by ID.
        /// </summary>
        internal virtual DevExpress.XtraScheduler.UI.AppointmentStatusEdit edStatus
        {
            get
            {
                return _edStatus;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _edStatus = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        /// <summary>
        /// Reads through the schedular property, so it throws if used before the constructor
        /// assigns schedular from the appointment book.
        /// </summary>
        protected DevExpress.XtraScheduler.AppointmentStorage Appointments
        {
            get
            {
                return schedular.Storage.Appointments;
            }
        }

        /// <summary>
        /// True while at least one SuspendUpdate call still has no matching ResumeUpdate; the
        /// constructor holds it true for all of its setup inside the try block.
        /// </summary>
        protected bool IsUpdateSuspended
        {
            get
            {
                return suspendUpdateCount > 0;
            }
        }

        /// <summary>
        /// The form events are subscribed before InitializeComponent, so Load, Activated, Shown and
        /// FormClosing are wired even if setup throws partway.
        /// </summary>
        public AppointmentEditView_Grid(IAppointmentBook apptBookView, Appointment formApt, bool openRecurrenceForm, DevExpress.Xpo.UnitOfWork UowAppts)
        {
            FormClosing += AppointmentEditView_FormClosing;
            Load += AppointmentEdit_Load;
            Activated += AppointmentEditView_Activated;

            Shown += AppointmentEditView_Grid_Shown;

            // This call is required by the Windows Form Designer.
            SuspendUpdate();
            // The finally block lowers the suspension count even when InitializeComponent or the
            // presenter constructor throws, so the counter cannot stay raised.
            try
            {

                InitializeComponent();

                this.Icon = My.Resources.Resources.bpa;

                _parentForm = apptBookView;

                this.openRecurrenceForm = openRecurrenceForm;
                _apt = formApt;
                // schedular must be set before the next line, because GetAppointment reads
                // schedular.DataStorage to find the row for the presenter.
                schedular = apptBookView.schAppointments;
                presenter = new AppointmentEditPresenter((IAppointmentEdit)this, GetAppointment(_apt), UowAppts);
            }

            finally
            {
                ResumeUpdate();
            }

            // This handler is attached only after InitializeComponent, so values set on
            // rgrpApptType while the controls are built do not raise it.
            rgrpApptType.EditValueChanged += rgrpApptType_EditValueChanged;

            // Runs after ResumeUpdate, when IsUpdateSuspended is false again.
            UpdateForm();

            // Add any initialization after the InitializeComponent() call.
        }

        /// <summary>
        /// Returns the data object bound to a scheduler Appointment, which the constructor passes
        /// to the presenter.
        /// </summary>
        vellaLix.Data.Appointments GetAppointment(Appointment apt)
        {
            // The row must be an vellaLix.Data.Appointments, or the cast throws.
            return (vellaLix.Data.Appointments)schedular.DataStorage.GetObjectRow(apt);
        }

        /// <summary>
        /// Shares the _apt field with the constructor, and unlike the control wrappers its setter
        /// takes no lock.
        /// </summary>
        public Appointment apt
        {
            get
            {
                return _apt;
            }
            set
            {
                _apt = value;
            }
        }

        public vellaLix.Data.AppointmentReminder aptReminder
        {
            get
            {
                return _aptReminder;
            }
            set
            {
                _aptReminder = value;
            }
        }

        public MPSchedulerControl schedular
        {
            get
            {
                return _schedular;
            }
            set
            {
                _schedular = value;
            }
        }

        void AppointmentEditView_FormClosing(object sender, FormClosingEventArgs e)
        {
            // While DisableClose is true, every close request is cancelled, whether it comes from
            // the user or from code.
            if (DisableClose)
                e.Cancel = true;
        }

        /// <summary>
        /// Returns a label key that is used as a location ID. The fallback is presenter.LabelKey
        /// when the interval is invalid or the start year is 1753 or earlier. The `|` operator
        /// evaluates both tests, so IsIntervalValid always runs.
        /// </summary>
        object GetPractitionerAvailabilityLocation(int practitionerID, DateTime appStart, DateTime appEnd)
        {
            if (!IsIntervalValid() | appStart.Year <= 1753)
            {
                return presenter.LabelKey;
            }

            // Only availability blocks inside the one-day window that begins at appStart are
            // checked.
            foreach (Appointment aptAvailableHours in _parentForm.AvailableHoursSchedulerStorage.GetAppointments(appStart, appStart.AddDays(1)))
            {
                if (Conversions.ToInteger(aptAvailableHours.ResourceId) == practitionerID)
                {
                    // `&` binds tighter than `||`, so a block matches if it contains the start or
                    // if the appointment covers the whole block. With a 9:00–12:00 block, a
                    // 10:00–10:30 visit matches through the first test and an 8:00–13:00 visit
                    // through the second. An 8:30–9:30 visit matches neither test.
                    if (((DateTime.Compare(aptAvailableHours.Start, appStart) <= 0) & (DateTime.Compare(aptAvailableHours.End, appStart) >= 0) || ((DateTime.Compare(appStart, aptAvailableHours.Start) <= 0) & (DateTime.Compare(appEnd, aptAvailableHours.End) >= 0))))
                    {
                        return aptAvailableHours.LabelKey;
                    }
                }
            }

            // No block for this practitioner matched, so the location falls back to the user's
            // current location.
            return MyApplication.MPS.UserCurrentLocation;
        }

        void SetAppointmentLocation(object locationID)
        {
            try
            {
                // The same ID is looked up twice, once for the presenter and once for the editor.
                // If the presenter call throws, the editor is left unchanged.
                presenter.SetLabel((IAppointmentLabel)schedular.Storage.Appointments.Labels.GetById(Conversions.ToInteger(locationID)));
                edLabel.EditValue = schedular.Storage.Appointments.Labels.GetById(Conversions.ToInteger(locationID));
            }

            catch (Exception ex)
            {
                // Any exception in the lookup or the assignment shows this fixed message, whatever
                // the cause.
                XtraMessageBox.Show("No Default Location set.  Please set your location in the Status Bar below in the bottom right hand corner", "Location not set", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        void SetAppointmentStatus(object statusID)
        {
            try
            {
                // Same pattern as SetAppointmentLocation, but a failure here shows the exception's
                // own message.
                presenter.SetStatus((IAppointmentStatus)schedular.Storage.Appointments.Statuses.GetById(Conversions.ToInteger(statusID)));
                edStatus.EditValue = schedular.Storage.Appointments.Statuses.GetById(Conversions.ToInteger(statusID));
            }

            catch (Exception ex)
            {
                XtraMessageBox.Show(ex.Message, "Error setting Status", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }
        void AppointmentEdit_Load(object sender, EventArgs e)
        {
            // Layout is suspended while the lookup lists and values below are filled.
            this.SuspendLayout();

            // The lookup lists are filled before any value is chosen, so the client, practitioner
            // and status editors have their items when those values are set.
            GetClients();
            GetUsers();
            GetPractitioners();
            GetConsultationItems();
            GetCancellationReasons();

            cboPractitioner.Properties.Buttons[0].Visible = true;


            // Stored in _newAppointment because later steps, such as loading the client and
            // reading the referral GUID, depend on it.
            _newAppointment = schedular.Storage.Appointments.IsNewAppointment(apt);
            // With no data row behind the appointment, the client comes from the "Client" custom
            // field. Otherwise it comes from the row's Client. Guid.Empty stands for "no client"
            // in the tests below.
            if (Information.IsNothing((vellaLix.Data.Appointments)apt.GetRow(schedular.Storage)))
            {
                if (!Information.IsNothing(apt.CustomFields["Client"]))
                {
                    ClientGUID = ((vellaLix.Data.Client)apt.CustomFields["Client"]).ClientGUID;
                }
                else
                {
                    ClientGUID = Guid.Empty;
                }
            }
            else
            {
                ClientGUID = ((vellaLix.Data.Appointments)apt.GetRow(schedular.Storage)).Client.ClientGUID;
            }

            // `&` evaluates both sides. The presenter loads the client only for a new appointment
            // that already has a client.
            if (_newAppointment & ClientGUID != Guid.Empty)
            {
                presenter.GetClient();
            }

            // Existing-client path. The referral GUID is read only for appointments that are not
            // new, and only when the presenter has a referral.
            if (!Information.IsNothing(apt.CustomFields) & ClientGUID != Guid.Empty)
            {
                GetClientReferrals();

                if (!_newAppointment && presenter.AppointmentReferralGUID != null)
                {
                    _referralGuid = presenter.AppointmentReferralGUID.ReferralGUID;
                }

                UpdateReferralInfo();
                SetRedFlagAndBalance();
                // Stores the status key as an integer in _originalStatus, taken after the
                // presenter state for this client has been loaded.
                _originalStatus = Conversions.ToInteger(presenter.StatusKey);
            }
            else
            {
                // No-client path: the client selection is cleared.
                cboClients.EditValue = null;
                try
                {
                    // Each date editor's date is added to the time of day from its time editor,
                    // giving full start and end moments for the availability match.
                    SetAppointmentLocation(GetPractitionerAvailabilityLocation(Conversions.ToInteger(cboPractitioner.EditValue), dtStart.DateTime + timeStart.Time.TimeOfDay, dtEnd.DateTime + timeEnd.Time.TimeOfDay));
                    // Falls back to the default status ID.
                    SetAppointmentStatus(StatusIDDefault);
                }

                catch (Exception ex)
                {
                }
            }

            lcgNotesForCasualType.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;

            SetEditable();
            CheckPractitioner();
            // Attached last, so setting values during load does not raise the cancellation
            // handler.
            chkAppointmentCancelled.CheckedChanged += chkAppointmentCancelled_CheckedChanged;
        }

        // simulate LayoutControl.BeginUpdate-EndUpdate execution semantics
        protected void SuspendUpdate()
        {
            // Calls nest: two SuspendUpdate calls need two ResumeUpdate calls before
            // IsUpdateSuspended turns false.
            suspendUpdateCount += 1;
        }

        protected void ResumeUpdate()
        {
            // The count never goes below zero, so an unmatched ResumeUpdate does nothing.
            if (suspendUpdateCount > 0)
                suspendUpdateCount -= 1;
        }

        void btnAddRec_Click(object sender, EventArgs e)
        {
            OnRecurrenceButton();
        }

        void OnRecurrenceButton()
        {
            ShowRecurrenceForm();
        }

        void ShowRecurrenceForm()
        {
            // When the scheduler does not support recurrence, nothing happens, not even the
            // interval refresh.
            if (schedular.SupportsRecurrence)
            {
                // This reference is kept so the code can later tell whether the presenter replaced
                // its edited copy.
                Appointment editedAppointmentCopy = presenter.EditedAppointmentCopy;
                Appointment patternCopy = presenter.PrepareToRecurrenceEdit();
                AppointmentRecurrenceForm form = new AppointmentRecurrenceForm(patternCopy, schedular.OptionsView.FirstDayOfWeek, presenter);
                form.LookAndFeel.ParentLookAndFeel = LookAndFeel.ParentLookAndFeel;
                DialogResult result = form.ShowDialog(this);
                // The form is disposed as soon as its result is read, before any branch acts on
                // it.
                form.Dispose();
                // Abort removes the recurrence, and OK applies the edited pattern. Any other
                // result leaves the recurrence unchanged.
                if (result == DialogResult.Abort)
                    presenter.RemoveRecurrence();
                else
                {
                    if (result == DialogResult.OK)
                    {
                        presenter.ApplyRecurrence(patternCopy);
                        // This is a reference comparison: the whole form is rebuilt only when
                        // ApplyRecurrence put a different appointment object in the presenter.
                        if (presenter.EditedAppointmentCopy != editedAppointmentCopy)
                            UpdateForm();
                    }
                }

                // Runs for every dialog result, so the interval controls are refreshed even after
                // Cancel.
                UpdateIntervalControls();
            }
        }

        bool ApptInPast()
        {
            // True only when the appointment starts before the current local time and post-dated
            // appointments are not allowed. `&` evaluates both sides.
            if (DateTime.Compare(apt.Start, DateTime.Now) < 0 & !MyApplication.MPS.AllowPostDatedAppointments)
            {
                return true;
            }
            else
            {
                return false;
            }
        }
    }
}
