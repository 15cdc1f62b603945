/*
 * A DevExpress ribbon form that serves as the view for three presenters: the appointment book,
 * appointment reminders and practitioner schedule. The constructor builds the controls, makes the
 * form a child of the open MainForm and caches display settings from MPS. It then opens update
 * batches on the scheduler and its storage and creates the presenters, initialising the
 * appointment book presenter straight away. When the form closes, it detaches the storage and
 * scheduler handlers, writes the time ruler scale back to MPS and saves the dock, scheduler and
 * task grid layouts to the registry. SetWorkHours and LoadHolidays set the scheduler's working
 * time and holidays from settings and the database.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Docking;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Layout;
using DevExpress.XtraScheduler;
using vellaLix.Data;
using vellaLix.MPPresenter;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{

    public partial class AppointmentBookView : DevExpress.XtraBars.Ribbon.RibbonForm, IAppointmentBook, IAppointmentsReminders, IPractitionerSchedule
    {
        #region " Event Handling "

        /// <summary>
        /// Add and remove go straight to the ShowNotifyEvent delegate field, so handlers attached
        /// here are combined into that field.
        /// </summary>
        public event ShowNotifyEventHandler ShowNotify
        {
            add { this.ShowNotifyEvent += value; }
            remove { this.ShowNotifyEvent -= value; }
        }

        #endregion

        #region " Controls "

        /// <summary>
        /// Each control property below returns its backing field, and its setter is marked
        /// Synchronized, so an assignment takes a lock on this form instance.
        /// </summary>
        internal virtual LayoutViewColumn colDescription
        {
            get { return this._colDescription; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colDescription = value; }
        }

        internal virtual LayoutViewColumn colOnlineBookingStatusID
        {
            get { return this._colOnlineBookingStatusID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colOnlineBookingStatusID = value; }
        }

        internal virtual LayoutViewColumn colHash
        {
            get { return this._colHash; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colHash = value; }
        }

        internal virtual LayoutViewColumn colProcess
        {
            get { return this._colProcess; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colProcess = value; }
        }

        internal virtual RepositoryItemLookUpEdit lueOnlineBookingStatusID
        {
            get { return this._lueOnlineBookingStatusID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._lueOnlineBookingStatusID = value; }
        }

        internal virtual LayoutViewField layoutViewField_colOnlineBookingStatusID
        {
            get { return this._layoutViewField_colOnlineBookingStatusID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colOnlineBookingStatusID = value; }
        }

        internal virtual LayoutViewField layoutViewField_colOnlineBookingID
        {
            get { return this._layoutViewField_colOnlineBookingID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colOnlineBookingID = value; }
        }

        internal virtual LayoutViewField layoutViewField_colAppointmentGUID
        {
            get { return this._layoutViewField_colAppointmentGUID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colAppointmentGUID = value; }
        }

        internal virtual LayoutViewField layoutViewField_colAppointmentTime
        {
            get { return this._layoutViewField_colAppointmentTime; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colAppointmentTime = value; }
        }

        internal virtual LayoutViewField layoutViewField_colAppointmentEndTime
        {
            get { return this._layoutViewField_colAppointmentEndTime; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colAppointmentEndTime = value; }
        }

        internal virtual LayoutViewField layoutViewField_colLocationID
        {
            get { return this._layoutViewField_colLocationID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colLocationID = value; }
        }

        internal virtual LayoutViewField layoutViewField_colPractitionerID1
        {
            get { return this._layoutViewField_colPractitionerID1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colPractitionerID1 = value; }
        }

        internal virtual LayoutViewField layoutViewField_colDescription
        {
            get { return this._layoutViewField_colDescription; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colDescription = value; }
        }

        internal virtual LayoutViewField layoutViewField_colHash
        {
            get { return this._layoutViewField_colHash; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colHash = value; }
        }

        internal virtual LayoutViewField layoutViewField_colProcess
        {
            get { return this._layoutViewField_colProcess; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._layoutViewField_colProcess = value; }
        }

        internal virtual LayoutViewCard LayoutViewCard1
        {
            get { return this._LayoutViewCard1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._LayoutViewCard1 = value; }
        }

        internal virtual AutoHideContainer hideContainerRight
        {
            get { return this._hideContainerRight; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._hideContainerRight = value; }
        }

        internal virtual RepositoryItemLookUpEdit ddClientDisabled
        {
            get { return this._ddClientDisabled; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._ddClientDisabled = value; }
        }

        internal virtual SplitContainerControl SplitContainerControl3
        {
            get { return this._SplitContainerControl3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._SplitContainerControl3 = value; }
        }

        internal virtual GridControl grdSecureMessages
        {
            get { return this._grdSecureMessages; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._grdSecureMessages = value; }
        }

        internal virtual GridView gvSecureMessages
        {
            get { return this._gvSecureMessages; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._gvSecureMessages = value; }
        }

        internal virtual GridColumn colFileName
        {
            get { return this._colFileName; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colFileName = value; }
        }

        internal virtual GridColumn colOpenFile
        {
            get { return this._colOpenFile; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colOpenFile = value; }
        }

        /// <summary>
        /// The setter moves the ButtonClick handler along with the editor: it is removed from the
        /// old editor before the field changes and added to the new one after. A replaced editor
        /// keeps no handler, and a null value leaves none attached.
        /// </summary>
        internal virtual RepositoryItemButtonEdit btnOpenSecureMessage
        {
            get { return this._btnOpenSecureMessage; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._btnOpenSecureMessage != null)
                {
                    this._btnOpenSecureMessage.ButtonClick -= btnOpenSecureMessage_ButtonClick;
                }
                this._btnOpenSecureMessage = value;
                if (this._btnOpenSecureMessage != null)
                {
                    this._btnOpenSecureMessage.ButtonClick += btnOpenSecureMessage_ButtonClick;
                }
            }
        }

        internal virtual GridColumn colFilePath
        {
            get { return this._colFilePath; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colFilePath = value; }
        }

        internal virtual GridColumn colArchive
        {
            get { return this._colArchive; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._colArchive = value; }
        }

        /// <summary>
        /// Same pattern as btnOpenSecureMessage: repobtnArchive_ButtonClick follows whichever
        /// editor is currently assigned, and assigning null detaches it.
        /// </summary>
        internal virtual RepositoryItemButtonEdit repobtnArchive
        {
            get { return this._repobtnArchive; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._repobtnArchive != null)
                {
                    this._repobtnArchive.ButtonClick -= repobtnArchive_ButtonClick;
                }
                this._repobtnArchive = value;
                if (this._repobtnArchive != null)
                {
                    this._repobtnArchive.ButtonClick += repobtnArchive_ButtonClick;
                }
            }
        }

        #endregion

        #region " Constructor "

        /// <summary>
        /// FormClosing and Load are hooked before InitializeComponent and before the try block, so
        /// they stay attached even if the rest of construction fails.
        /// </summary>
        public AppointmentBookView()
        {
            ((AppointmentBookView)this).FormClosing += this.AppointmentBookView_FormClosing;
            ((Control)this).Load += AppointmentBook_Load;

            this._cancelledColor = ColorTranslator.FromHtml("Red");
            // These four registry paths are the targets of SaveApptBookLayout. The MyTasks and
            // ClientTasks keys are subkeys of the appointment book layout key.
            this.regKeyAppointmentBookLayout = "Software\\symeLin\\vellaLix\\layouts\\AppointmentBookLayout";
            this.regKeySchedulerLayout = "Software\\symeLin\\vellaLix\\layouts\\SchedulerLayout";
            this.regKeyMyTasksLayout = "Software\\symeLin\\vellaLix\\layouts\\AppointmentBookLayout\\MyTasks";
            this.regKeyClientTasksLayout = "Software\\symeLin\\vellaLix\\layouts\\AppointmentBookLayout\\ClientTasks";
            this.RemindersUpdated = string.Empty;
            this.SendEmailAlertPopupMenu = new PopupMenu();
            // int.MinValue is the DevExpress grid's invalid row handle, so tracking starts with no
            // row and no column recorded.
            this.lastRowHandle = int.MinValue;
            this.lastColumn = null;
            this.ttInfo = null;
            this.IsDragStarted = false;

            try
            {
                
                // When _debugStartup is set, the Apt1 to Apt5 message boxes block at fixed points
                // so a startup failure can be placed between two of them.
                if (My.MyProject.Application._debugStartup) Interaction.MsgBox("Apt1", MsgBoxStyle.OkOnly, null);
                this.InitializeComponent();
                if (My.MyProject.Application._debugStartup) Interaction.MsgBox("Apt2", MsgBoxStyle.OkOnly, null);
                ((Form)this).MdiParent = (Form)My.MyProject.Application.OpenForms["MainForm"];

                // These three flags are copied from MPS once, here, into fields of the form.
                this._showApptNotesInApptBook = My.MyApplication.MPS.ShowApptNotesInApptBook;
                this._showClientPhonesInApptBook = My.MyApplication.MPS.ShowClientPhonesInApptBook;
                this._showOutstandingBalance = My.MyApplication.MPS.ShowOutstandingBalance;

                ((SchedulerControl)this.schAppointments).BeginUpdate();
                ((SchedulerStorageBase)this.SchedulerStorage1).BeginUpdate();

                if (My.MyProject.Application._debugStartup) Interaction.MsgBox("Apt3", MsgBoxStyle.OkOnly, null);
                // The presenter gets this form as its view along with the debug flag. Init runs
                // while both update batches opened above are still open.
                this.presenter = new AppointmentBookPresenter((IAppointmentBook)this, My.MyProject.Application._debugStartup);
                this.presenter.Init();
                if (My.MyProject.Application._debugStartup) Interaction.MsgBox("Apt4", MsgBoxStyle.OkOnly, null);

                // The reminders and schedule presenters get this same form, seen through the other
                // two interfaces it implements.
                this.presenterReminders = new AppointmentRemindersPresenter((IAppointmentsReminders)this);
                this.presenterPractitionerSchedule = new PractitionerSchedulePresenter((IPractitionerSchedule)this);

                // If no form named MainForm is open, the cast yields null and reading LocationList
                // throws. The catch below then reports it, and the remaining steps are skipped.
                this.LocationList = ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).LocationList;
                // The scheduler opens on the current date and time.
                this.schAppointments.Start = DateTime.Now;
                if (My.MyProject.Application._debugStartup) Interaction.MsgBox("Apt5", MsgBoxStyle.OkOnly, null);
                // In Custom mode the scheduler does not decide appointment conflicts itself; it
                // raises an event so a handler can allow or refuse each conflict.
                this.schAppointments.OptionsCustomization.AllowAppointmentConflicts = AppointmentConflictsMode.Custom;

                _cancelledColor = My.MyApplication.MPS.CancelledAppointmentColor;
                this.PractitionerList = My.MyApplication.PractitionerList;
            }
            catch (Exception e)
            {
                // Any failure skips the rest of the setup and shows the message and stack trace.
                // The form is still constructed, with whatever state had been set before the
                // failure.
                ProjectData.SetProjectError(e);
                Exception ex = e;
                // The dialog result is cast to int and not used.
                int num = (int)XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error on Appt Book startup", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                ProjectData.ClearProjectError();
            }
        }

        #endregion

        #region " Load Managers/Settings "

        /// <summary>
        /// When either work hours setting equals DateTime.MinValue, it is treated as unset and both
        /// views get 07:00 to 19:00. Otherwise only the time of day is used. For example, a start
        /// of 08:30:00 on any date becomes a TimeSpan of 8:30:00.
        /// </summary>
        private void SetWorkHours()
        {
            try
            {
                // Both settings must be set before either is used; one unset value sends both
                // views to the default.
                if ((DateTime.Compare(My.MyApplication.MPS.WorkHoursEnd, DateTime.MinValue) == 0) ||
                    (DateTime.Compare(My.MyApplication.MPS.WorkHoursStart, DateTime.MinValue) == 0))
                {
                    this.schAppointments.WorkWeekView.WorkTime.Start = new TimeSpan(7, 0, 0);
                    this.schAppointments.WorkWeekView.WorkTime.End = new TimeSpan(19, 0, 0);
                    this.schAppointments.DayView.WorkTime.Start = new TimeSpan(7, 0, 0);
                    this.schAppointments.DayView.WorkTime.End = new TimeSpan(19, 0, 0);
                }
                else
                {
                    DateTime st = My.MyApplication.MPS.WorkHoursStart;
                    DateTime end = My.MyApplication.MPS.WorkHoursEnd;
                    // Hour, minute and second are taken from each setting, and the date part is
                    // dropped.
                    TimeSpan tst = new TimeSpan(st.Hour, st.Minute, st.Second);
                    TimeSpan tend = new TimeSpan(end.Hour, end.Minute, end.Second);

                    this.schAppointments.WorkWeekView.WorkTime.Start = tst;
                    this.schAppointments.WorkWeekView.WorkTime.End = tend;
                    this.schAppointments.DayView.WorkTime.Start = tst;
                    this.schAppointments.DayView.WorkTime.End = tend;
                }
            }
            catch (Exception e)
            {
                ProjectData.SetProjectError(e);
                // If reading the settings or assigning work time throws, both views fall back to a
                // wider 06:00 to 20:00 range.
                this.schAppointments.WorkWeekView.WorkTime.Start = new TimeSpan(6, 0, 0);
                this.schAppointments.WorkWeekView.WorkTime.End = new TimeSpan(20, 0, 0);
                this.schAppointments.DayView.WorkTime.Start = new TimeSpan(6, 0, 0);
                this.schAppointments.DayView.WorkTime.End = new TimeSpan(20, 0, 0);
                ProjectData.ClearProjectError();
            }
            // This runs after the try/catch, so the work-hours-only toggle follows
            // DisplayWorkHoursOnly whichever branch set the hours.
            this.SwitchShowWorkTimeOnlyItem1.Checked = My.MyApplication.MPS.DisplayWorkHoursOnly;
        }

        /// <summary>
        /// The handlers come off first, so nothing later in the close reaches the resource and
        /// appointment filters, appointment fetching, work time queries or all-day area drawing.
        /// </summary>
        private void AppointmentBookView_FormClosing(object sender, FormClosingEventArgs e)
        {
            ((SchedulerStorageBase)this.SchedulerStorage1).FilterResource -= SchedulerStorage1_FilterResource;
            ((SchedulerStorageBase)this.SchedulerStorage1).FilterAppointment -= SchedulerStorage1_FilterAppointment;
            ((SchedulerStorageBase)this.SchedulerStorage1).FetchAppointments -= SchedulerStorage1_FetchAppointments;
            ((SchedulerControl)this.schAppointments).QueryWorkTime -= schAppointments_QueryWorkTime;
            ((SchedulerControl)this.schAppointments).CustomDrawDayViewAllDayArea -= schAppointments_CustomDrawDayViewAllDayArea;

            // The active view is matched by its display name, so only the two names below save a
            // scale. For example, a 15-minute day view stores 15. Any other view leaves
            // TimeRulerScale as it was.
            string viewName = ((SchedulerControl)this.schAppointments).ActiveView.DisplayName;

            switch (viewName)
            {
                case "Work Week Calendar":
                    My.MyApplication.MPS.TimeRulerScale = (decimal)schAppointments.WorkWeekView.TimeScale.TotalMinutes;
                    break;
                case "Day Calendar":
                    My.MyApplication.MPS.TimeRulerScale = (decimal)schAppointments.DayView.TimeScale.TotalMinutes;
                    break;
            }
            // This reads the first time ruler of the day view, whichever view is active, so the
            // day view must have at least one ruler.
            My.MyApplication.MPS.TimeRulerScaleShowMinutes = schAppointments.DayView.TimeRulers[0].ShowMinutes;

            // The layout is saved before the date navigator is unlinked from this scheduler on the
            // next line.
            this.SaveApptBookLayout();

            ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).DateNavigator1.SchedulerControl = null;
            // The email notification popup is hidden and the reference cleared only when one
            // exists.
            if (Information.IsNothing(this.SendEmailNotifyPopup) == false)
            {
                this.SendEmailNotifyPopup.Visible = false;
                this.SendEmailNotifyPopup = null;
            }
        }

        /// <summary>
        /// The dock manager, scheduler and both task grids each save their layout to the registry
        /// key set in the constructor.
        /// </summary>
        private void SaveApptBookLayout()
        {
            this.DockManager1.SaveLayoutToRegistry(this.regKeyAppointmentBookLayout);
            this.schAppointments.SaveLayoutToRegistry(this.regKeySchedulerLayout);
            this.gvMyTasks.SaveLayoutToRegistry(this.regKeyMyTasksLayout);
            this.gvClientTasks.SaveLayoutToRegistry(this.regKeyClientTasksLayout);
        }

        /// <summary>
        /// Holidays are read fresh from the database and added to the scheduler's WorkDays. The
        /// filter handlers are detached while the holidays are added and reattached afterwards.
        /// </summary>
        private void LoadHolidays()
        {
            // Highlighting is switched on in MainForm's date navigator before any holidays are
            // added.
            My.MyProject.Forms.MainForm.DateNavigator1.HighlightHolidays = true;

            // Only holidays with IsActive true are loaded, through a new UnitOfWork on the default
            // data layer.
            XPCollection<Holiday> hols = new XPCollection<Holiday>(new UnitOfWork(XpoDefault.DataLayer), CriteriaOperator.Parse("IsActive = ?", true));

            this.schAppointments.BeginUpdate();
            this.SchedulerStorage1.BeginUpdate();
            this.SchedulerStorage1.FilterResource -= SchedulerStorage1_FilterResource;
            this.SchedulerStorage1.FilterAppointment -= SchedulerStorage1_FilterAppointment;
            foreach (Holiday h in hols)
            {
                // Each stored holiday is converted to a scheduler holiday with its date, title and
                // location.
                DevExpress.Schedule.Holiday hol = new DevExpress.Schedule.Holiday(h.OccursOn, h.Title, h.Location);
                this.schAppointments.WorkDays.Add(hol);
            }
            // The handlers are reattached after every holiday has been added and before the update
            // batches close.
            this.SchedulerStorage1.FilterAppointment += SchedulerStorage1_FilterAppointment;
            this.SchedulerStorage1.FilterResource += SchedulerStorage1_FilterResource;
            this.SchedulerStorage1.EndUpdate();
            this.schAppointments.EndUpdate();
        }
        #endregion

    }
}
