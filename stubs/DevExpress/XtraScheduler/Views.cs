// Stand-in for the views of DevExpress.XtraScheduler.SchedulerControl (Day, WorkWeek, FullWeek, Week, Month, Timeline,
// Gantt) and their options, written from the program's calls. All views lay out as the same plain day/resource grid.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraScheduler.Drawing;

namespace DevExpress.XtraScheduler
{
    public partial class TimeIndicatorDisplayOptions
    {
        public bool ShowOverAppointment { get; set; }
    }

    public abstract partial class SchedulerViewBase
    {
        internal SchedulerViewBase(SchedulerControl control, SchedulerViewType type, string displayName)
        {
            Control = control; Type = type; DisplayName = displayName; MenuCaption = displayName; Enabled = true;
            ViewInfo = new SchedulerViewInfoBase(this);
        }
        public SchedulerControl Control { get; private set; }
        public SchedulerViewType Type { get; private set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public bool Enabled { get; set; }
        public SchedulerViewInfoBase ViewInfo { get; private set; }
        public TimeIndicatorDisplayOptions TimeIndicatorDisplayOptions { get; } = new TimeIndicatorDisplayOptions();

        int resourcesPerPage;
        int firstVisibleResourceIndex;
        /// <summary>How many resources show side by side (0: all).</summary>
        public int ResourcesPerPage { get { return resourcesPerPage; } set { resourcesPerPage = Math.Max(0, value); Control.LayoutChangedInternal(); } }
        public int FirstVisibleResourceIndex { get { return firstVisibleResourceIndex; } set { firstVisibleResourceIndex = Math.Max(0, value); Control.LayoutChangedInternal(); } }

        public Resource SelectedResource { get { return Control.SelectedResource; } }

        /// <summary>The days this view shows, from the scheduler's Start.</summary>
        public virtual TimeIntervalCollection GetVisibleIntervals()
        {
            var days = new TimeIntervalCollection();
            foreach (var d in VisibleDays()) days.Add(new TimeInterval(d, TimeSpan.FromDays(1)));
            return days;
        }
        internal abstract IEnumerable<DateTime> VisibleDays();
        internal DateTime WeekStart(DateTime date)
        {
            // FirstDayOfWeek.System is treated as Monday here, whatever the current culture says,
            // unlike DevExpress, where System takes the first day of the week from the system's
            // regional settings.
            var first = Control.OptionsView.FirstDayOfWeek == FirstDayOfWeek.System || Control.OptionsView.FirstDayOfWeek == FirstDayOfWeek.Monday
                ? DayOfWeek.Monday : (DayOfWeek)((int)Control.OptionsView.FirstDayOfWeek - 1);
            var d = date.Date;
            while (d.DayOfWeek != first) d = d.AddDays(-1);
            return d;
        }

        /// <summary>The resources this view shows (visible ones that FilterResource keeps), before paging.</summary>
        public ResourceBaseCollection GetFilteredResources() { return new ResourceBaseCollection(Control.FilteredResources()); }

        public void LayoutChanged() { Control.LayoutChangedInternal(); }
        public void GotoTimeInterval(TimeInterval interval) { if (interval != null) Control.GoToDate(interval.Start); }
        public void SelectAppointment(Appointment apt) { Control.SelectAppointment(apt); }
        internal virtual TimeSpan Scale { get { return TimeSpan.FromMinutes(30); } }
        internal virtual TimeOfDayInterval ShownTime { get { return new TimeOfDayInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(18)); } }
        internal virtual TimeOfDayInterval WorkTimeOfDay { get { return new WorkTimeInterval(); } }
    }

    public partial class DayView : SchedulerViewBase
    {
        internal DayView(SchedulerControl control, SchedulerViewType type, string name) : base(control, type, name)
        {
            TimeSlots = new TimeSlotCollection();
            TimeRulers = new TimeRulerCollection();
            WorkTime = new WorkTimeInterval();
            TimeScale = TimeSpan.FromMinutes(30);
            DayCount = 1;
            ShowAllDayArea = true;
        }
        public DayView(SchedulerControl control) : this(control, SchedulerViewType.Day, "Day Calendar") { }
        public TimeSlotCollection TimeSlots { get; private set; }
        public TimeRulerCollection TimeRulers { get; private set; }
        public TimeOfDayInterval WorkTime { get; set; }
        TimeSpan timeScale;
        public TimeSpan TimeScale { get { return timeScale; } set { timeScale = value <= TimeSpan.Zero ? TimeSpan.FromMinutes(30) : value; Control.LayoutChangedInternal(); } }
        bool showWorkTimeOnly;
        public bool ShowWorkTimeOnly { get { return showWorkTimeOnly; } set { showWorkTimeOnly = value; Control.LayoutChangedInternal(); } }
        public bool ShowAllDayArea { get; set; }
        public bool ShowAllAppointmentsAtTimeCells { get; set; }
        public int DayCount { get; set; }
        /// <summary>The time of the first row shown.</summary>
        public TimeSpan TopRowTime { get { return Control.TopRowTime(this); } set { Control.ScrollToTime(this, value); } }
        public new SchedulerViewInfoBase ViewInfo { get { return base.ViewInfo; } }

        internal override IEnumerable<DateTime> VisibleDays()
        {
            var start = Control.Start.Date;
            for (int i = 0; i < Math.Max(1, DayCount); i++) yield return start.AddDays(i);
        }
        internal override TimeSpan Scale { get { return TimeScale; } }
        internal override TimeOfDayInterval ShownTime
        {
            get { return ShowWorkTimeOnly ? WorkTime : new TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1)); }
        }
        internal override TimeOfDayInterval WorkTimeOfDay { get { return WorkTime; } }
    }

    public partial class WorkWeekView : DayView
    {
        internal WorkWeekView(SchedulerControl control, SchedulerViewType type, string name) : base(control, type, name) { DayCount = 5; }
        public WorkWeekView(SchedulerControl control) : this(control, SchedulerViewType.WorkWeek, "Work Week Calendar") { }
        internal override IEnumerable<DateTime> VisibleDays()
        {
            var s = WeekStart(Control.Start);
            for (int i = 0; i < 7; i++)
            {
                var d = s.AddDays(i);
                if ((Control.WorkDays.WeekDays & (WeekDays)(1 << (int)d.DayOfWeek)) != 0) yield return d;
            }
        }
    }

    public partial class FullWeekView : WorkWeekView
    {
        public FullWeekView(SchedulerControl control) : base(control, SchedulerViewType.FullWeek, "Full Week Calendar") { DayCount = 7; }
        internal override IEnumerable<DateTime> VisibleDays()
        {
            var s = WeekStart(Control.Start);
            for (int i = 0; i < 7; i++) yield return s.AddDays(i);
        }
    }

    public partial class WeekView : SchedulerViewBase
    {
        internal WeekView(SchedulerControl control, SchedulerViewType type, string name) : base(control, type, name) { }
        public WeekView(SchedulerControl control) : this(control, SchedulerViewType.Week, "Week Calendar") { }
        internal override IEnumerable<DateTime> VisibleDays()
        {
            var s = WeekStart(Control.Start);
            for (int i = 0; i < 7; i++) yield return s.AddDays(i);
        }
        internal override TimeSpan Scale { get { return TimeSpan.FromDays(1); } }
        internal override TimeOfDayInterval ShownTime { get { return new TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1)); } }
    }

    public partial class MonthView : WeekView
    {
        public MonthView(SchedulerControl control) : base(control, SchedulerViewType.Month, "Month Calendar") { WeekCount = 5; }
        public int WeekCount { get; set; }
        public NavigationButtonVisibility NavigationButtonVisibility { get; set; }
        internal override IEnumerable<DateTime> VisibleDays()
        {
            var s = WeekStart(Control.Start);
            for (int i = 0; i < 7 * Math.Max(1, WeekCount); i++) yield return s.AddDays(i);
        }
    }

    public partial class TimelineView : SchedulerViewBase
    {
        internal TimelineView(SchedulerControl control, SchedulerViewType type, string name) : base(control, type, name) { }
        public TimelineView(SchedulerControl control) : this(control, SchedulerViewType.Timeline, "Timeline") { }
        public int IntervalCount { get; set; } = 7;
        internal override IEnumerable<DateTime> VisibleDays()
        {
            var s = Control.Start.Date;
            for (int i = 0; i < Math.Max(1, IntervalCount); i++) yield return s.AddDays(i);
        }
        internal override TimeSpan Scale { get { return TimeSpan.FromDays(1); } }
        internal override TimeOfDayInterval ShownTime { get { return new TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1)); } }
    }

    public partial class GanttView : TimelineView
    {
        public GanttView(SchedulerControl control) : base(control, SchedulerViewType.Gantt, "Gantt View") { }
    }

    public partial class SchedulerViewRepository
    {
        internal SchedulerViewRepository(SchedulerControl control)
        {
            DayView = new DayView(control);
            WorkWeekView = new WorkWeekView(control);
            FullWeekView = new FullWeekView(control);
            WeekView = new WeekView(control);
            MonthView = new MonthView(control);
            TimelineView = new TimelineView(control);
            GanttView = new GanttView(control);
        }
        public DayView DayView { get; private set; }
        public WorkWeekView WorkWeekView { get; private set; }
        public FullWeekView FullWeekView { get; private set; }
        public WeekView WeekView { get; private set; }
        public MonthView MonthView { get; private set; }
        public TimelineView TimelineView { get; private set; }
        public GanttView GanttView { get; private set; }

        public SchedulerViewBase this[SchedulerViewType type]
        {
            get
            {
                switch (type)
                {
                    case SchedulerViewType.Day: return DayView;
                    case SchedulerViewType.WorkWeek: return WorkWeekView;
                    case SchedulerViewType.FullWeek: return FullWeekView;
                    case SchedulerViewType.Week: return WeekView;
                    case SchedulerViewType.Month: return MonthView;
                    case SchedulerViewType.Timeline: return TimelineView;
                    case SchedulerViewType.Gantt: return GanttView;
                    default: return DayView;
                }
            }
        }
    }

    public partial class NavigationButtonOptions
    {
        public NavigationButtonVisibility Visibility { get; set; }
    }

    public partial class SchedulerOptionsView
    {
        public FirstDayOfWeek FirstDayOfWeek { get; set; }
        public ToolTipVisibility ToolTipVisibility { get; set; }
        public bool EnableAnimation { get; set; }
        public NavigationButtonOptions NavigationButtons { get; } = new NavigationButtonOptions();
    }

    public partial class SchedulerOptionsBehavior
    {
        public RecurrentAppointmentAction RecurrentAppointmentEditAction { get; set; }
        public bool SelectOnRightClick { get; set; }
        public bool UseAsyncMode { get; set; }
        public bool ShowRemindersForm { get; set; } = true;
    }

    public partial class SchedulerOptionsCustomization
    {
        public AppointmentConflictsMode AllowAppointmentConflicts { get; set; }
        public UsedAppointmentType AllowAppointmentCreate { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDelete { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDrag { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentDragBetweenResources { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentEdit { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentResize { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowAppointmentCopy { get; set; } = UsedAppointmentType.All;
        public UsedAppointmentType AllowInplaceEditor { get; set; } = UsedAppointmentType.All;
        public bool AllowAppointmentMultiSelect { get; set; } = true;
    }

    public partial class SchedulerOptionsPrint
    {
        public DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind PrintStyle { get; set; }
    }

    public partial class SchedulerOptionsLayout
    {
        public string LayoutVersion { get; set; }
    }

    public partial class DateNavigationBar
    {
        public bool Visible { get; set; } = true;
    }

    /// <summary>The week's working days and the holidays of the scheduler.</summary>
    public partial class WorkDaysCollection : List<DevExpress.Schedule.WorkDay>
    {
        public WorkDaysCollection() { Add(new DevExpress.Schedule.WeekDaysWorkDay(WeekDays.WorkDays)); }
        public WeekDays WeekDays
        {
            get
            {
                WeekDays d = 0;
                foreach (var w in this.OfType<DevExpress.Schedule.WeekDaysWorkDay>()) d |= w.WeekDays;
                return d == 0 ? WeekDays.WorkDays : d;
            }
        }
        public void Add(WeekDays days) { Add(new DevExpress.Schedule.WeekDaysWorkDay(days)); }
        public bool IsHoliday(DateTime date) { return this.OfType<DevExpress.Schedule.Holiday>().Any(h => h.Date.Date == date.Date); }
        public bool IsWorkDay(DateTime date) { return !IsHoliday(date) && (WeekDays & (WeekDays)(1 << (int)date.DayOfWeek)) != 0; }
    }
}
