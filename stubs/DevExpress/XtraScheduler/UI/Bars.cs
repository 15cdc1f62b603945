// Stand-in for the bar items, ribbon page groups and bar controller of DevExpress.XtraScheduler.UI: each item runs its
// scheduler command on the SchedulerControl the controller gives it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraScheduler.UI
{
    public interface ISchedulerCommandItem
    {
        SchedulerControl SchedulerControl { get; set; }
    }

    static class Commands
    {
        internal static Appointment Selected(SchedulerControl c) { return c != null && c.SelectedAppointments.Count > 0 ? c.SelectedAppointments[0] : null; }

        internal static void Navigate(SchedulerControl c, int direction)
        {
            if (c == null) return;
            var days = c.ActiveView.GetVisibleIntervals();
            var step = c.ActiveViewType == SchedulerViewType.Month ? 7 * c.MonthView.WeekCount
                : c.ActiveViewType == SchedulerViewType.Day ? Math.Max(1, c.DayView.DayCount) : 7;
            c.GoToDate(c.Start.AddDays(direction * step));
        }

        internal static void Zoom(SchedulerControl c, int direction)
        {
            var view = c == null ? null : c.ActiveView as DayView;
            if (view == null) return;
            var scales = view.TimeSlots.Select(s => s.Value).Distinct().OrderBy(v => v).ToList();
            if (scales.Count == 0) scales = new List<TimeSpan> { TimeSpan.FromMinutes(5), TimeSpan.FromMinutes(10), TimeSpan.FromMinutes(15), TimeSpan.FromMinutes(30), TimeSpan.FromHours(1) };
            var i = scales.IndexOf(view.TimeScale);
            if (i < 0) i = scales.FindIndex(s => s > view.TimeScale);
            if (i < 0) i = scales.Count - 1;
            i = Math.Max(0, Math.Min(scales.Count - 1, i - direction));
            view.TimeScale = scales[i];
        }

        /// <summary>Shows a drop-down of choices at the mouse and runs the picked one.</summary>
        internal static void Choose<T>(IEnumerable<T> items, Func<T, string> caption, Action<T> pick)
        {
            var strip = new ContextMenuStrip();
            foreach (var item in items)
            {
                var it = item;
                strip.Items.Add(caption(it), null, (s, e) => pick(it));
            }
            if (strip.Items.Count > 0) strip.Show(Cursor.Position);
        }
    }

    /// <summary>A button that runs a scheduler command.</summary>
    public abstract partial class SchedulerCommandBarButtonItem : BarButtonItem, ISchedulerCommandItem
    {
        public SchedulerControl SchedulerControl { get; set; }
        protected abstract void Execute(SchedulerControl control);
        protected override void OnClick(ItemClickEventArgs e) { base.OnClick(e); if (SchedulerControl != null) Execute(SchedulerControl); }
    }

    /// <summary>A check item whose state follows a scheduler setting.</summary>
    public abstract partial class SchedulerCommandBarCheckItem : BarCheckItem, ISchedulerCommandItem
    {
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        protected abstract void Execute(SchedulerControl control);
        protected override void OnClick(ItemClickEventArgs e) { base.OnClick(e); if (SchedulerControl != null) Execute(SchedulerControl); }
    }

    public abstract partial class SchedulerCommandBarSubItem : BarSubItem, ISchedulerCommandItem
    {
        public SchedulerControl SchedulerControl { get; set; }
    }

    public abstract partial class SchedulerCommandBarEditItem : BarEditItem, ISchedulerCommandItem
    {
        protected SchedulerCommandBarEditItem() { EditValueChanged += (s, e) => { if (SchedulerControl != null) Execute(SchedulerControl); }; }
        public SchedulerControl SchedulerControl { get; set; }
        public bool UseCommandCaption { get; set; }
        protected abstract void Execute(SchedulerControl control);
    }

    public partial class OpenScheduleItem : SchedulerCommandBarButtonItem
    {
        public OpenScheduleItem() { Caption = "Open"; }
        protected override void Execute(SchedulerControl c)
        {
            using (var dlg = new OpenFileDialog { Filter = "iCalendar files (*.ics)|*.ics" })
                if (dlg.ShowDialog(c.FindForm()) == DialogResult.OK && c.Storage != null)
                    foreach (var a in ICalendar.Read(c.Storage, System.IO.File.ReadAllText(dlg.FileName))) c.Storage.Appointments.Add(a);
        }
    }

    public partial class SaveScheduleItem : SchedulerCommandBarButtonItem
    {
        public SaveScheduleItem() { Caption = "Save"; }
        protected override void Execute(SchedulerControl c)
        {
            using (var dlg = new SaveFileDialog { Filter = "iCalendar files (*.ics)|*.ics" })
                if (dlg.ShowDialog(c.FindForm()) == DialogResult.OK && c.Storage != null)
                    System.IO.File.WriteAllText(dlg.FileName, ICalendar.Write(c.Storage.Appointments.Items));
        }
    }

    public partial class PrintItem : SchedulerCommandBarButtonItem
    {
        public PrintItem() { Caption = "Print"; }
        protected override void Execute(SchedulerControl c) { c.ShowPrintPreview(); }
    }

    public partial class NewAppointmentItem : SchedulerCommandBarButtonItem
    {
        public NewAppointmentItem() { Caption = "New Appointment"; }
        protected override void Execute(SchedulerControl c) { c.CreateAppointment(false, false); }
    }

    public partial class NewRecurringAppointmentItem : SchedulerCommandBarButtonItem
    {
        public NewRecurringAppointmentItem() { Caption = "New Recurring Appointment"; }
        protected override void Execute(SchedulerControl c) { c.CreateAppointment(false, true); }
    }

    public partial class NavigateViewBackwardItem : SchedulerCommandBarButtonItem
    {
        public NavigateViewBackwardItem() { Caption = "Backward"; }
        protected override void Execute(SchedulerControl c) { Commands.Navigate(c, -1); }
    }

    public partial class NavigateViewForwardItem : SchedulerCommandBarButtonItem
    {
        public NavigateViewForwardItem() { Caption = "Forward"; }
        protected override void Execute(SchedulerControl c) { Commands.Navigate(c, 1); }
    }

    public partial class GotoTodayItem : SchedulerCommandBarButtonItem
    {
        public GotoTodayItem() { Caption = "Go to Today"; }
        protected override void Execute(SchedulerControl c) { c.GoToToday(); }
    }

    public partial class ViewZoomInItem : SchedulerCommandBarButtonItem
    {
        public ViewZoomInItem() { Caption = "Zoom In"; }
        protected override void Execute(SchedulerControl c) { Commands.Zoom(c, 1); }
    }

    public partial class ViewZoomOutItem : SchedulerCommandBarButtonItem
    {
        public ViewZoomOutItem() { Caption = "Zoom Out"; }
        protected override void Execute(SchedulerControl c) { Commands.Zoom(c, -1); }
    }

    public abstract partial class SwitchViewItemBase : SchedulerCommandBarCheckItem
    {
        protected abstract SchedulerViewType ViewType { get; }
        protected override void Execute(SchedulerControl c) { c.ActiveViewType = ViewType; Checked = true; }
    }
    public partial class SwitchToDayViewItem : SwitchViewItemBase { public SwitchToDayViewItem() { Caption = "Day"; } protected override SchedulerViewType ViewType { get { return SchedulerViewType.Day; } } }
    public partial class SwitchToWorkWeekViewItem : SwitchViewItemBase { public SwitchToWorkWeekViewItem() { Caption = "Work Week"; } protected override SchedulerViewType ViewType { get { return SchedulerViewType.WorkWeek; } } }
    public partial class SwitchToWeekViewItem : SwitchViewItemBase { public SwitchToWeekViewItem() { Caption = "Week"; } protected override SchedulerViewType ViewType { get { return SchedulerViewType.Week; } } }
    public partial class SwitchToMonthViewItem : SwitchViewItemBase { public SwitchToMonthViewItem() { Caption = "Month"; } protected override SchedulerViewType ViewType { get { return SchedulerViewType.Month; } } }

    public partial class GroupByDateItem : SchedulerCommandBarCheckItem
    {
        public GroupByDateItem() { Caption = "Group by Date"; }
        protected override void Execute(SchedulerControl c) { c.GroupType = Checked ? SchedulerGroupType.Date : SchedulerGroupType.None; }
    }

    public partial class GroupByResourceItem : SchedulerCommandBarCheckItem
    {
        public GroupByResourceItem() { Caption = "Group by Resource"; }
        protected override void Execute(SchedulerControl c) { c.GroupType = Checked ? SchedulerGroupType.Resource : SchedulerGroupType.None; }
    }

    public partial class SwitchTimeScalesItem : SchedulerCommandBarSubItem
    {
        public SwitchTimeScalesItem()
        {
            Caption = "Time Scales";
            Popup += (s, e) =>
            {
                var view = SchedulerControl == null ? null : SchedulerControl.ActiveView as DayView;
                if (view != null) Commands.Choose(view.TimeSlots, t => t.DisplayName, t => view.TimeScale = t.Value);
            };
        }
    }

    public partial class ChangeScaleWidthItem : SchedulerCommandBarEditItem
    {
        public ChangeScaleWidthItem() { Caption = "Scale Width"; }
        /// <summary>The width of the scale's columns (kept; the plain grid sizes columns to the control).</summary>
        public int ScaleWidth { get; private set; }
        protected override void Execute(SchedulerControl c) { int w; if (EditValue != null && int.TryParse(EditValue.ToString(), out w)) { ScaleWidth = w; c.LayoutChangedInternal(); } }
    }

    public partial class SwitchTimeScalesCaptionItem : SchedulerCommandBarCheckItem
    {
        public SwitchTimeScalesCaptionItem() { Caption = "Time Scale Captions"; }
        /// <summary>
        /// Toggling only asks the scheduler for a new layout. The checked state is not stored
        /// anywhere the scheduler reads, so no time scale caption is shown or hidden, unlike
        /// DevExpress, where this item switches time scale captions on and off.
        /// </summary>
        protected override void Execute(SchedulerControl c) { c.LayoutChangedInternal(); }
    }

    public partial class SwitchShowWorkTimeOnlyItem : SchedulerCommandBarCheckItem
    {
        public SwitchShowWorkTimeOnlyItem() { Caption = "Working Hours"; }
        protected override void Execute(SchedulerControl c) { c.DayView.ShowWorkTimeOnly = Checked; c.WorkWeekView.ShowWorkTimeOnly = Checked; c.FullWeekView.ShowWorkTimeOnly = Checked; }
    }

    public partial class EditAppointmentQueryItem : SchedulerCommandBarSubItem
    {
        public EditAppointmentQueryItem() { Caption = "Open"; }
    }

    public partial class EditOccurrenceUICommandItem : SchedulerCommandBarButtonItem
    {
        public EditOccurrenceUICommandItem() { Caption = "Open Occurrence"; }
        protected override void Execute(SchedulerControl c) { var a = Commands.Selected(c); if (a != null) c.ShowEditAppointmentForm(a); }
    }

    public partial class EditSeriesUICommandItem : SchedulerCommandBarButtonItem
    {
        public EditSeriesUICommandItem() { Caption = "Open Series"; }
        protected override void Execute(SchedulerControl c) { var a = Commands.Selected(c); if (a != null) c.ShowEditAppointmentForm(a.RecurrencePattern ?? a, true); }
    }

    /// <summary>Deletes the selected appointments; its drop-down holds the occurrence / series choices.</summary>
    public partial class DeleteAppointmentsItem : SchedulerCommandBarSubItem
    {
        public DeleteAppointmentsItem() { Caption = "Delete"; ItemClick += (s, e) => { if (SchedulerControl != null) SchedulerControl.DeleteSelectedAppointments(); }; }
    }

    public partial class DeleteOccurrenceItem : SchedulerCommandBarButtonItem
    {
        public DeleteOccurrenceItem() { Caption = "Delete Occurrence"; }
        protected override void Execute(SchedulerControl c) { c.DeleteSelectedAppointments(); }
    }

    public partial class DeleteSeriesItem : SchedulerCommandBarButtonItem
    {
        public DeleteSeriesItem() { Caption = "Delete Series"; }
        protected override void Execute(SchedulerControl c) { var a = Commands.Selected(c); if (a != null) (a.RecurrencePattern ?? a).Delete(); }
    }

    public partial class SplitAppointmentItem : SchedulerCommandBarButtonItem
    {
        public SplitAppointmentItem() { Caption = "Split"; }
        /// <summary>Cuts the selected appointment in two at its middle (on the time scale).</summary>
        protected override void Execute(SchedulerControl c)
        {
            var a = Commands.Selected(c);
            if (a == null || a.IsRecurring || c.Storage == null) return;
            var half = TimeSpan.FromTicks(a.Duration.Ticks / 2);
            var second = a.Copy();
            second.AssignTimes(a.Start + half, a.Duration - half);
            a.Duration = half;
            c.Storage.Appointments.Add(second);
        }
    }

    public partial class ChangeAppointmentStatusItem : SchedulerCommandBarButtonItem
    {
        public ChangeAppointmentStatusItem() { Caption = "Show Time As"; }
        protected override void Execute(SchedulerControl c)
        {
            if (c.Storage == null || c.SelectedAppointments.Count == 0) return;
            Commands.Choose(c.Storage.Appointments.Statuses, s => s.DisplayName, s => { foreach (var a in c.SelectedAppointments.ToList()) a.StatusKey = s.Id; });
        }
    }

    public partial class ChangeAppointmentLabelItem : SchedulerCommandBarButtonItem
    {
        public ChangeAppointmentLabelItem() { Caption = "Label"; }
        protected override void Execute(SchedulerControl c)
        {
            if (c.Storage == null || c.SelectedAppointments.Count == 0) return;
            Commands.Choose(c.Storage.Appointments.Labels, l => l.DisplayName, l => { foreach (var a in c.SelectedAppointments.ToList()) a.LabelKey = l.Id; });
        }
    }

    public partial class ToggleRecurrenceItem : SchedulerCommandBarCheckItem
    {
        public ToggleRecurrenceItem() { Caption = "Recurrence"; }
        protected override void Execute(SchedulerControl c) { var a = Commands.Selected(c); if (a != null) c.ShowEditAppointmentForm(a.RecurrencePattern ?? a, true); }
    }

    public partial class ChangeAppointmentReminderItem : SchedulerCommandBarEditItem
    {
        public ChangeAppointmentReminderItem() { Caption = "Reminder"; }
        /// <summary>Sets (or, with no value, removes) the reminder of the selected appointments.</summary>
        protected override void Execute(SchedulerControl c)
        {
            foreach (var a in c.SelectedAppointments.ToList())
            {
                a.BeginUpdate();
                if (EditValue is TimeSpan) { a.HasReminder = true; a.Reminder.TimeBeforeStart = (TimeSpan)EditValue; }
                else a.HasReminder = false;
                a.dirty = true;
                a.EndUpdate();
            }
        }
    }

    public partial class ArrangeRibbonPageGroup : RibbonPageGroup { public ArrangeRibbonPageGroup() { Text = "Arrange"; } }
    public partial class NavigatorRibbonPageGroup : RibbonPageGroup { public NavigatorRibbonPageGroup() { Text = "Navigate"; } }
    public partial class PrintRibbonPageGroup : RibbonPageGroup { public PrintRibbonPageGroup() { Text = "Print"; } }
    public partial class GroupByRibbonPageGroup : RibbonPageGroup { public GroupByRibbonPageGroup() { Text = "Group By"; } }
    public partial class TimeScaleRibbonPageGroup : RibbonPageGroup { public TimeScaleRibbonPageGroup() { Text = "Time Scale"; } }
    public partial class LayoutRibbonPageGroup : RibbonPageGroup { public LayoutRibbonPageGroup() { Text = "Layout"; } }

    /// <summary>Hands its scheduler to its bar items and keeps the check items in step with the scheduler.</summary>
    public partial class SchedulerBarController : Component, ISupportInitialize
    {
        SchedulerControl control;
        public SchedulerBarController() { BarItems = new SchedulerBarItemCollection(this); }
        public SchedulerBarController(IContainer container) : this() { if (container != null) container.Add(this); }
        public SchedulerBarItemCollection BarItems { get; private set; }
        public SchedulerControl Control
        {
            get { return control; }
            set
            {
                if (control != null) { control.ActiveViewChanged -= Sync; control.GroupTypeChanged -= Sync; }
                control = value;
                if (control != null) { control.ActiveViewChanged += Sync; control.GroupTypeChanged += Sync; }
                foreach (var i in BarItems.OfType<ISchedulerCommandItem>()) i.SchedulerControl = control;
                Sync(this, EventArgs.Empty);
            }
        }
        internal void Attach(BarItem item) { var c = item as ISchedulerCommandItem; if (c != null) c.SchedulerControl = control; }
        void Sync(object sender, EventArgs e)
        {
            if (control == null) return;
            foreach (var i in BarItems)
            {
                var v = i as SwitchViewItemBase;
                if (v != null) v.SetCheckedSilently(control.ActiveViewType == v.ViewTypeOf);
                if (i is GroupByDateItem) ((GroupByDateItem)i).SetCheckedSilently(control.GroupType == SchedulerGroupType.Date);
                if (i is GroupByResourceItem) ((GroupByResourceItem)i).SetCheckedSilently(control.GroupType == SchedulerGroupType.Resource);
            }
        }
        public void BeginInit() { }
        public void EndInit() { Sync(this, EventArgs.Empty); }
    }

    public partial class SchedulerCommandBarCheckItem
    {
        /// <summary>Shows the scheduler's state without running the command.</summary>
        internal void SetCheckedSilently(bool value) { Checked = value; }
    }

    public partial class SwitchViewItemBase
    {
        internal SchedulerViewType ViewTypeOf { get { return ViewType; } }
    }

    public partial class SchedulerBarItemCollection : List<BarItem>
    {
        readonly SchedulerBarController owner;
        internal SchedulerBarItemCollection(SchedulerBarController owner) { this.owner = owner; }
        public new void Add(BarItem item) { base.Add(item); owner.Attach(item); }
        public new void AddRange(IEnumerable<BarItem> items) { foreach (var i in items) Add(i); }
    }
}
