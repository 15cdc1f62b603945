// Stand-in for DevExpress.XtraScheduler.DateNavigator: a month calendar bound to a SchedulerControl; picking days moves
// the scheduler there (asking DateNavigatorQueryActiveViewType for the view), and it follows the scheduler's days.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraScheduler
{
    public partial class DateNavigator : MonthCalendar, ISupportInitialize
    {
        SchedulerControl control;
        bool syncing;
        DateTime lastValue;

        public DateNavigator()
        {
            MaxSelectionCount = 42;
            CalendarTimeProperties = new RepositoryItemTimeEdit();
            lastValue = SelectionStart;
            DateChanged += (s, e) => OnDatesPicked();
        }

        public SchedulerControl SchedulerControl
        {
            get { return control; }
            set
            {
                if (control == value) return;
                if (control != null) { control.VisibleIntervalChanged -= OnSchedulerChanged; control.ActiveViewChanged -= OnSchedulerChanged; if (control.Storage != null) control.Storage.DataChanged -= OnSchedulerChanged; }
                control = value;
                if (control != null) { control.VisibleIntervalChanged += OnSchedulerChanged; control.ActiveViewChanged += OnSchedulerChanged; if (control.Storage != null) control.Storage.DataChanged += OnSchedulerChanged; }
                OnSchedulerChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>The first picked day.</summary>
        public DateTime DateTime
        {
            get { return SelectionStart; }
            set { SetDate(value < MinDate ? MinDate : value); }
        }
        [Bindable(true)]
        public object EditValue
        {
            get { return SelectionStart; }
            set { if (value is DateTime) DateTime = (DateTime)value; }
        }
        public event EventHandler EditValueChanged;

        public new DayOfWeek FirstDayOfWeek
        {
            get { var d = base.FirstDayOfWeek; return d == Day.Default ? DayOfWeek.Sunday : (DayOfWeek)(((int)d + 1) % 7); }
            set { base.FirstDayOfWeek = (Day)(((int)value + 6) % 7); }
        }

        public bool HighlightHolidays { get; set; } = true;
        bool boldAppointmentDates = true;
        public bool BoldAppointmentDates { get { return boldAppointmentDates; } set { boldAppointmentDates = value; UpdateBoldDates(); } }
        public RepositoryItemTimeEdit CalendarTimeProperties { get; private set; }
        /// <summary>
        /// CellPadding, AllowAnimatedContentChange and StyleController are only stored in this stub
        /// and change nothing on screen. In the library they affect how the calendar is laid out,
        /// animated and styled.
        /// </summary>
        public Padding CellPadding { get; set; }
        public bool AllowAnimatedContentChange { get; set; }
        public IStyleController StyleController { get; set; }

        void OnDatesPicked()
        {
            if (SelectionStart != lastValue)
            {
                lastValue = SelectionStart;
                var h = EditValueChanged;
                if (h != null) h(this, EventArgs.Empty);
            }
            if (syncing || control == null) return;
            syncing = true;
            try
            {
                var days = new DayIntervalCollection();
                for (var d = SelectionStart.Date; d <= SelectionEnd.Date; d = d.AddDays(1)) days.Add(new TimeInterval(d, TimeSpan.FromDays(1)));
                var viewType = control.QueryViewTypeForDays(days);
                control.ActiveViewType = viewType;
                control.GoToDate(SelectionStart.Date);
            }
            finally { syncing = false; }
        }

        void OnSchedulerChanged(object sender, EventArgs e)
        {
            UpdateBoldDates();
            if (syncing || control == null) return;
            syncing = true;
            try
            {
                var days = control.ActiveView.GetVisibleIntervals();
                if (days.Count > 0 && days.Count <= MaxSelectionCount) SetSelectionRange(days.Start.Date, days.End.Date.AddDays(-1) < days.Start.Date ? days.Start.Date : days.End.Date.AddDays(-1));
            }
            finally { syncing = false; }
        }

        void UpdateBoldDates()
        {
            if (control == null || control.Storage == null) { RemoveAllBoldedDates(); UpdateBoldedDates(); return; }
            var first = SelectionStart.Date.AddDays(-45);
            var dates = boldAppointmentDates ? control.Storage.GetAppointments(first, first.AddDays(90)).Select(a => a.Start.Date).Distinct().ToList() : new System.Collections.Generic.List<DateTime>();
            if (HighlightHolidays) dates.AddRange(control.WorkDays.OfType<DevExpress.Schedule.Holiday>().Select(h => h.Date.Date));
            BoldedDates = dates.Distinct().ToArray();
        }

        /// <summary>
        /// BeginInit and EndInit do nothing in this stub. The library's control uses this
        /// ISupportInitialize pair to hold back initialization until EndInit.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }
    }
}
