// Stand-in for DevExpress.XtraScheduler.SchedulerControl: shows the visible days' appointments per resource in a plain
// grid (one column per day and resource, one row per time step), keeps a real selection, and raises the events the
// program handles: double click -> EditAppointmentFormShowing, right click -> PopupMenuShowing, dragging an
// appointment -> AppointmentDrag/AppointmentDrop, dragging its lower edge -> AppointmentResizing/AppointmentResized.
// Drawing and appearance members are plain property bags.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.XtraScheduler.Printing;
using DevExpress.XtraScheduler.Services;

namespace DevExpress.XtraScheduler
{
    public partial class SchedulerControl : Control, ISupportInitialize
    {
        SchedulerStorage storage;
        DateTime start = DateTime.Today;
        SchedulerViewType activeViewType = SchedulerViewType.Day;
        SchedulerGroupType groupType = SchedulerGroupType.None;
        int updateCount;
        bool layoutPending;
        TimeInterval selectedInterval = new TimeInterval(DateTime.Today, TimeSpan.FromMinutes(30));
        Resource selectedResource = ResourceEmpty.Resource;
        readonly SchedulerStateService state = new SchedulerStateService();
        const int HeaderHeight = 20, ResourceHeaderHeight = 20, AllDayHeight = 20, RulerWidth = 50, RowHeight = 18;
        int scrollRow = -1;
        bool autoScroll;

        public SchedulerControl()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.Selectable, true);
            Views = new SchedulerViewRepository(this);
            OptionsView = new SchedulerOptionsView();
            OptionsBehavior = new SchedulerOptionsBehavior();
            OptionsCustomization = new SchedulerOptionsCustomization();
            OptionsPrint = new SchedulerOptionsPrint();
            OptionsLayout = new SchedulerOptionsLayout();
            DateNavigationBar = new DateNavigationBar();
            PrintStyles = new SchedulerPrintStyleCollection();
            WorkDays = new WorkDaysCollection();
            SelectedAppointments = new AppointmentBaseCollection();
            Services = new SchedulerServices(state);
            LookAndFeel = new DevExpress.LookAndFeel.UserLookAndFeel();
            BackColor = Color.White;
        }
        public SchedulerControl(SchedulerStorage storage) : this() { Storage = storage; }

        // ---- data ----
        public SchedulerStorage Storage
        {
            get { return storage; }
            set
            {
                if (storage == value) return;
                if (storage != null) { storage.DataChanged -= OnStorageChanged; storage.ReminderAlert -= OnReminderAlert; }
                storage = value;
                if (storage != null) { storage.DataChanged += OnStorageChanged; storage.ReminderAlert += OnReminderAlert; storage.EnableReminders = true; }
                LayoutChangedInternal();
            }
        }
        public SchedulerStorage DataStorage { get { return Storage; } set { Storage = value; } }
        void OnStorageChanged(object sender, EventArgs e)
        {
            SelectedAppointments.RemoveAll(a => a.IsDisposed);
            LayoutChangedInternal();
        }

        // ---- views and options ----
        public SchedulerViewRepository Views { get; private set; }
        public DayView DayView { get { return Views.DayView; } }
        public WorkWeekView WorkWeekView { get { return Views.WorkWeekView; } }
        public FullWeekView FullWeekView { get { return Views.FullWeekView; } }
        public WeekView WeekView { get { return Views.WeekView; } }
        public MonthView MonthView { get { return Views.MonthView; } }
        public TimelineView TimelineView { get { return Views.TimelineView; } }
        public GanttView GanttView { get { return Views.GanttView; } }
        public SchedulerViewBase ActiveView { get { return Views[activeViewType]; } }
        public SchedulerOptionsView OptionsView { get; private set; }
        public SchedulerOptionsBehavior OptionsBehavior { get; private set; }
        public SchedulerOptionsCustomization OptionsCustomization { get; private set; }
        public SchedulerOptionsPrint OptionsPrint { get; private set; }
        public SchedulerOptionsLayout OptionsLayout { get; private set; }
        public DateNavigationBar DateNavigationBar { get; private set; }
        public SchedulerPrintStyleCollection PrintStyles { get; private set; }
        public SchedulerPrintStyle ActivePrintStyle { get; set; }
        public WorkDaysCollection WorkDays { get; private set; }
        public SchedulerServices Services { get; private set; }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; private set; }
        public DevExpress.Utils.ToolTipController ToolTipController { get; set; }
        public object MenuManager { get; set; }
        public bool SupportsRecurrence { get { return storage != null && storage.SupportsRecurrence; } }

        public SchedulerViewType ActiveViewType
        {
            get { return activeViewType; }
            set
            {
                if (activeViewType == value) return;
                var e = new ActiveViewChangingEventArgs(ActiveView, Views[value]);
                var changing = ActiveViewChanging;
                if (changing != null) changing(this, e);
                if (e.Cancel) return;
                activeViewType = value;
                var changed = ActiveViewChanged;
                if (changed != null) changed(this, EventArgs.Empty);
                OnVisibleIntervalChanged();
            }
        }

        public SchedulerGroupType GroupType
        {
            get { return groupType; }
            set { if (groupType != value) { groupType = value; var h = GroupTypeChanged; if (h != null) h(this, EventArgs.Empty); LayoutChangedInternal(); } }
        }

        /// <summary>The first day shown.</summary>
        public DateTime Start
        {
            get { return start; }
            set { if (start != value) { start = value; OnVisibleIntervalChanged(); } }
        }
        public void GoToDate(DateTime date)
        {
            var keep = selectedInterval.Start.TimeOfDay;
            Start = date.Date;
            SetSelection(new TimeInterval(date.Date + (date.TimeOfDay == TimeSpan.Zero ? keep : date.TimeOfDay), ActiveView.Scale), selectedResource);
        }
        public void GoToDate(DateTime date, SchedulerViewType viewType) { ActiveViewType = viewType; GoToDate(date); }
        public void GoToToday() { GoToDate(DateTime.Today); }

        public TimeInterval VisibleInterval
        {
            get
            {
                var days = ActiveView.GetVisibleIntervals();
                return days.Count == 0 ? new TimeInterval(start, TimeSpan.FromDays(1)) : days.Interval;
            }
        }

        // ---- selection ----
        public AppointmentBaseCollection SelectedAppointments { get; private set; }
        public TimeInterval SelectedInterval { get { return selectedInterval; } }
        public Resource SelectedResource { get { return selectedResource; } }

        internal void SetSelection(TimeInterval interval, Resource resource)
        {
            selectedInterval = interval ?? selectedInterval;
            selectedResource = resource ?? ResourceEmpty.Resource;
            RaiseSelectionChanged();
            Invalidate();
        }
        internal void SelectAppointment(Appointment apt)
        {
            SelectedAppointments.Clear();
            if (apt != null)
            {
                SelectedAppointments.Add(apt);
                selectedInterval = apt.Interval;
                if (storage != null) selectedResource = storage.Resources.GetResourceById(apt.ResourceId);
                if (!ActiveView.GetVisibleIntervals().Any(d => d.IntersectsWith(apt.Interval))) Start = apt.Start.Date;
            }
            RaiseSelectionChanged();
            Invalidate();
        }
        internal void SelectFromHit(SchedulerHitInfo hit)
        {
            if (hit.Appointment != null) { SelectAppointment(hit.Appointment); return; }
            SelectedAppointments.Clear();
            SetSelection(hit.Interval, hit.Resource);
        }
        void RaiseSelectionChanged() { var h = SelectionChanged; if (h != null) h(this, EventArgs.Empty); }

        // ---- updates ----
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if (updateCount > 0 && --updateCount == 0 && layoutPending) LayoutChangedInternal(); }
        public void BeginInit() { BeginUpdate(); }
        public void EndInit() { EndUpdate(); }
        public void RefreshData() { if (storage != null) storage.RefreshData(); LayoutChangedInternal(); }
        public override void Refresh() { LayoutChangedInternal(); base.Refresh(); }

        bool fetching;
        internal void LayoutChangedInternal()
        {
            if (autoScroll) scrollRow = -1;
            if (updateCount > 0) { layoutPending = true; return; }
            layoutPending = false;
            Invalidate();
        }

        void OnVisibleIntervalChanged()
        {
            if (storage != null && !fetching)
            {
                fetching = true;
                try { storage.RaiseFetch(VisibleInterval); } finally { fetching = false; }
            }
            var h = VisibleIntervalChanged;
            if (h != null) h(this, EventArgs.Empty);
            LayoutChangedInternal();
        }

        // ---- resources ----
        internal IEnumerable<Resource> FilteredResources()
        {
            if (storage == null) return Enumerable.Empty<Resource>();
            return storage.Resources.Items.Where(r => r.Visible && !storage.IsResourceFilteredOut(r)).ToList();
        }
        List<Resource> ShownResources()
        {
            if (GroupType == SchedulerGroupType.None || storage == null || storage.Resources.Count == 0)
                return new List<Resource> { ResourceEmpty.Resource };
            var all = FilteredResources().ToList();
            var per = ActiveView.ResourcesPerPage;
            if (per > 0) all = all.Skip(Math.Min(ActiveView.FirstVisibleResourceIndex, Math.Max(0, all.Count - 1))).Take(per).ToList();
            return all.Count == 0 ? new List<Resource> { ResourceEmpty.Resource } : all;
        }

        internal List<Appointment> AppointmentsFor(TimeInterval day, Resource resource)
        {
            if (storage == null) return new List<Appointment>();
            return storage.GetAppointments(day).Where(a => resource.Id is EmptyResourceId || ResourceBaseCollection.KeyEquals(a.ResourceId, resource.Id)).ToList();
        }

        // ---- work time ----
        WorkTimeIntervalCollection WorkTimesFor(TimeInterval day, Resource resource)
        {
            var e = new QueryWorkTimeEventArgs(day, resource);
            var h = QueryWorkTime;
            if (h != null) h(this, e);
            if (e.WorkTimes.Count == 0) e.WorkTimes.Add(ActiveView.WorkTimeOfDay);
            return e.WorkTimes;
        }

        // ---- layout and painting ----
        sealed class Column { public DateTime Day; public Resource Resource; public Rectangle Bounds; public WorkTimeIntervalCollection WorkTimes; }
        List<Column> columns = new List<Column>();
        List<TimeSpan> rows = new List<TimeSpan>();

        void Layout(Graphics g)
        {
            var info = ActiveView.ViewInfo;
            info.Headers.Clear(); info.Cells.Clear(); info.AllDayCells.Clear(); info.AppointmentInfos.Clear(); info.VisibleRows.Clear();
            columns = new List<Column>();
            rows = new List<TimeSpan>();
            var days = ActiveView.GetVisibleIntervals().Select(i => i.Start).ToList();
            var resources = ShownResources();
            var scale = ActiveView.Scale;
            var shown = ActiveView.ShownTime;
            for (var t = shown.Start; t < shown.End; t += scale) rows.Add(t);
            if (rows.Count == 0) rows.Add(TimeSpan.Zero);
            if (scrollRow < 0)
            {
                // until the user scrolls, the day starts at the view's top row time (else its work time)
                var dv = ActiveView as DayView;
                var topTime = pendingTopRow ?? (dv == null ? TimeSpan.Zero : dv.WorkTime.Start);
                scrollRow = Math.Max(0, rows.FindIndex(t => t >= topTime));
                autoScroll = true;
            }
            scrollRow = Math.Min(scrollRow, rows.Count - 1);
            int n = Math.Max(1, days.Count * resources.Count);
            int width = Math.Max(1, (ClientSize.Width - RulerWidth) / n);
            int top = HeaderHeight + ResourceHeaderHeight + AllDayHeight;
            int x = RulerWidth;
            foreach (var d in days)
            {
                var dayHeader = new SchedulerHeader(new TimeInterval(d, TimeSpan.FromDays(1)), ResourceEmpty.Resource,
                    new Rectangle(x, 0, width * resources.Count, HeaderHeight), d.ToString("dddd d MMMM"));
                info.Headers.Add(dayHeader);
                foreach (var r in resources)
                {
                    var dayInterval = new TimeInterval(d, TimeSpan.FromDays(1));
                    var col = new Column { Day = d, Resource = r, Bounds = new Rectangle(x, top, width, ClientSize.Height - top), WorkTimes = WorkTimesFor(dayInterval, r) };
                    columns.Add(col);
                    if (!(r.Id is EmptyResourceId))
                        info.Headers.Add(new SchedulerHeader(dayInterval, r, new Rectangle(x, HeaderHeight, width, ResourceHeaderHeight), r.Caption));
                    info.AllDayCells.Add(new AllDayAreaCell(dayInterval, r, new Rectangle(x, HeaderHeight + ResourceHeaderHeight, width, AllDayHeight)));
                    for (int i = scrollRow; i < rows.Count; i++)
                    {
                        int y = top + (i - scrollRow) * RowHeight;
                        if (y > ClientSize.Height) break;
                        var cellInterval = new TimeInterval(d + rows[i], scale);
                        var cell = new TimeCell(cellInterval, r, new Rectangle(x, y, width, RowHeight), col.WorkTimes.ContainsTime(rows[i]));
                        cell.Selected = SelectedAppointments.Count == 0 && selectedInterval.IntersectsWith(cellInterval) && cellInterval.Start >= selectedInterval.Start
                            && cellInterval.Start < selectedInterval.End && ResourceBaseCollection.KeyEquals(selectedResource.Id, r.Id) | r.Id is EmptyResourceId;
                        info.Cells.Add(cell);
                        if (columns.Count == 1) info.VisibleRows.Add(cell);
                    }
                    // overlapping appointments share the column side by side
                    var apts = AppointmentsFor(dayInterval, r);
                    var laneEnds = new List<DateTime>();
                    var lanes = new Dictionary<Appointment, int>();
                    foreach (var a in apts.Where(x => !x.AllDay && x.Duration < TimeSpan.FromDays(1)).OrderBy(x => x.Start))
                    {
                        int lane = laneEnds.FindIndex(end => end <= a.Start);
                        if (lane < 0) { lane = laneEnds.Count; laneEnds.Add(a.End); } else laneEnds[lane] = a.End;
                        lanes[a] = lane;
                    }
                    foreach (var a in apts)
                    {
                        var b = AppointmentBounds(col, a);
                        if (b.Height <= 0) continue;
                        int lane;
                        if (laneEnds.Count > 1 && lanes.TryGetValue(a, out lane))
                        {
                            int w = b.Width / laneEnds.Count;
                            b = new Rectangle(b.X + lane * w, b.Y, w - 1, b.Height);
                        }
                        info.AppointmentInfos.Add(new VerticalAppointmentViewInfo(a, r, b));
                    }
                    x += width;
                }
            }
        }

        TimeSpan? pendingTopRow;
        internal TimeSpan TopRowTime(DayView view)
        {
            if (view == ActiveView && scrollRow >= 0 && scrollRow < rows.Count) return rows[scrollRow];
            return pendingTopRow ?? view.WorkTime.Start;
        }
        internal void ScrollToTime(DayView view, TimeSpan time)
        {
            pendingTopRow = time;
            scrollRow = -1;
            Invalidate();
        }

        Rectangle AppointmentBounds(Column col, Appointment a)
        {
            int top = HeaderHeight + ResourceHeaderHeight + AllDayHeight;
            if (a.AllDay || a.Duration >= TimeSpan.FromDays(1))
                return new Rectangle(col.Bounds.X + 2, HeaderHeight + ResourceHeaderHeight + 1, col.Bounds.Width - 4, AllDayHeight - 2);
            var scale = ActiveView.Scale;
            var first = rows.Count > scrollRow ? rows[scrollRow] : TimeSpan.Zero;
            var s = a.Start < col.Day ? TimeSpan.Zero : a.Start - col.Day;
            var e = a.End > col.Day.AddDays(1) ? TimeSpan.FromDays(1) : a.End - col.Day;
            if (scale >= TimeSpan.FromDays(1))
            {
                // one row per day: list the day's appointments under each other
                var index = AppointmentsFor(new TimeInterval(col.Day, TimeSpan.FromDays(1)), col.Resource).IndexOf(a);
                return new Rectangle(col.Bounds.X + 2, top + index * RowHeight + 1, col.Bounds.Width - 4, RowHeight - 2);
            }
            double y1 = (s - first).TotalMinutes / scale.TotalMinutes * RowHeight;
            double y2 = (e - first).TotalMinutes / scale.TotalMinutes * RowHeight;
            if (y2 <= 0) return Rectangle.Empty;
            return new Rectangle(col.Bounds.X + 8, top + (int)Math.Max(0, y1), col.Bounds.Width - 10, Math.Max(RowHeight / 2, (int)(y2 - Math.Max(0, y1))));
        }

        protected override void OnPaint(PaintEventArgs pe)
        {
            FetchOnFirstShow();
            base.OnPaint(pe);
            var g = pe.Graphics;
            Layout(g);
            var info = ActiveView.ViewInfo;
            using (var cache = new DevExpress.Utils.Drawing.GraphicsCache(pe))
            {
                foreach (var c in info.Cells)
                {
                    c.Appearance.BackColor = c.Selected ? Color.LightSteelBlue : c.IsWorkTime ? Color.White : Color.FromArgb(245, 245, 220);
                    Draw(CustomDrawTimeCell, c, c.Bounds, cache, () =>
                    {
                        g.FillRectangle(cache.GetSolidBrush(c.Appearance.BackColor), c.Bounds);
                        g.DrawRectangle(Pens.Gainsboro, c.Bounds);
                    });
                }
                for (int i = scrollRow; i < rows.Count; i++)
                {
                    int y = HeaderHeight + ResourceHeaderHeight + AllDayHeight + (i - scrollRow) * RowHeight;
                    if (y > ClientSize.Height) break;
                    g.DrawString(DateTime.Today.Add(rows[i]).ToString("HH:mm"), Font, Brushes.Black, 2, y + 2);
                }
                foreach (var c in info.AllDayCells)
                    Draw(CustomDrawDayViewAllDayArea, c, c.Bounds, cache, () => { g.FillRectangle(Brushes.WhiteSmoke, c.Bounds); g.DrawRectangle(Pens.Gray, c.Bounds); });
                foreach (var h in info.Headers)
                    Draw(CustomDrawDayHeader, h, h.Bounds, cache, () =>
                    {
                        g.FillRectangle(Brushes.LightGray, h.Bounds);
                        g.DrawRectangle(Pens.Gray, h.Bounds);
                        g.DrawString(h.Caption ?? string.Empty, Font, Brushes.Black, h.Bounds);
                    });
                foreach (var a in info.AppointmentInfos) PaintAppointment(g, cache, a);
            }
        }

        void PaintAppointment(Graphics g, DevExpress.Utils.Drawing.GraphicsCache cache, AppointmentViewInfo vi)
        {
            var a = vi.Appointment;
            var label = storage == null ? null : storage.Appointments.Labels.GetById(a.LabelKey);
            vi.Appearance.BackColor = label != null && !label.Color.IsEmpty ? label.Color : Color.LightYellow;
            var customizing = AppointmentViewInfoCustomizing;
            if (customizing != null) customizing(this, new AppointmentViewInfoCustomizingEventArgs(vi));
            var text = new AppointmentDisplayTextEventArgs(vi);
            var init = InitAppointmentDisplayText;
            if (init != null) init(this, text);
            vi.DisplayText = text.Text; vi.Description = text.Description;
            if (a.IsRecurring) vi.ImageInfoList.AddStandard(a.IsException ? AppointmentImageType.RecurrenceException : AppointmentImageType.Recurrence);
            if (a.HasReminder) vi.ImageInfoList.AddStandard(AppointmentImageType.Reminder);
            var images = InitAppointmentImages;
            if (images != null) images(this, new AppointmentImagesEventArgs(a, vi, vi.ImageInfoList));
            Draw(CustomDrawAppointmentBackground, vi, vi.Bounds, cache, () => g.FillRectangle(cache.GetSolidBrush(vi.Appearance.BackColor), vi.Bounds));
            Draw(CustomDrawAppointment, vi, vi.Bounds, cache, () =>
            {
                g.DrawRectangle(SelectedAppointments.Contains(a) ? Pens.Blue : Pens.DimGray, vi.Bounds);
                var textBounds = vi.Bounds;
                foreach (var info in vi.ImageInfoList)
                {
                    var img = vi.ImageInfoList.ImageOf(info);
                    if (img == null || !info.Visible || textBounds.Width < 16) continue;
                    g.DrawImage(img, new Rectangle(textBounds.X + 1, textBounds.Y + 1, 12, 12));
                    textBounds = new Rectangle(textBounds.X + 14, textBounds.Y, textBounds.Width - 14, textBounds.Height);
                }
                var s = string.Format("{0:HH:mm} {1}", a.Start, vi.DisplayText);
                if (!string.IsNullOrEmpty(vi.Description)) s += " - " + vi.Description;
                g.DrawString(s, Font, Brushes.Black, textBounds);
            });
        }

        void Draw(CustomDrawObjectEventHandler handler, object info, Rectangle bounds, DevExpress.Utils.Drawing.GraphicsCache cache, Action drawDefault)
        {
            if (handler == null) { drawDefault(); return; }
            var e = new CustomDrawObjectEventArgs(info, bounds, cache, drawDefault);
            handler(this, e);
            if (!e.Handled) drawDefault();
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            scrollRow = Math.Max(0, Math.Min(rows.Count - 1, scrollRow - Math.Sign(e.Delta) * 2));
            autoScroll = false;
            Invalidate();
        }

        // ---- mouse ----
        SchedulerHitInfo downHit;
        Point downPoint;
        bool dragging, resizing;

        Column ColumnAt(Point pt) { return columns.FirstOrDefault(c => pt.X >= c.Bounds.Left && pt.X < c.Bounds.Right); }
        DateTime TimeAt(Column col, Point pt)
        {
            int top = HeaderHeight + ResourceHeaderHeight + AllDayHeight;
            int row = scrollRow + Math.Max(0, (pt.Y - top) / RowHeight);
            var t = row < rows.Count ? rows[row] : (rows.Count > 0 ? rows[rows.Count - 1] : TimeSpan.Zero);
            return col.Day + t;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            if (e.Button == MouseButtons.Left || (e.Button == MouseButtons.Right && OptionsBehavior.SelectOnRightClick))
            {
                downHit = ActiveView.ViewInfo.CalcHitInfo(e.Location, true);
                downPoint = e.Location;
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (e.Button != MouseButtons.Left || downHit == null || downHit.Appointment == null) return;
            if (!dragging && !resizing && (Math.Abs(e.X - downPoint.X) > 4 || Math.Abs(e.Y - downPoint.Y) > 4))
            {
                if (downHit.HitTest == SchedulerHitTest.AppointmentResizingBottomEdge) resizing = Allowed(OptionsCustomization.AllowAppointmentResize, downHit.Appointment);
                else dragging = Allowed(OptionsCustomization.AllowAppointmentDrag, downHit.Appointment);
                state.AreAppointmentsDragged = dragging;
                state.IsAppointmentResized = resizing;
            }
            if (dragging || resizing)
            {
                Appointment edited; Resource hitResource; TimeInterval hitInterval;
                if (!Edited(e.Location, out edited, out hitResource, out hitInterval)) return;
                if (dragging)
                {
                    var h = AppointmentDrag;
                    if (h != null) h(this, new AppointmentDragEventArgs(downHit.Appointment, edited, hitInterval, hitResource));
                }
                else
                {
                    var h = AppointmentResizing;
                    if (h != null) h(this, new AppointmentResizeEventArgs(downHit.Appointment, edited, hitInterval, hitResource));
                }
            }
        }

        bool Edited(Point pt, out Appointment edited, out Resource hitResource, out TimeInterval hitInterval)
        {
            edited = null; hitResource = null; hitInterval = null;
            var col = ColumnAt(pt);
            if (col == null) return false;
            var src = downHit.Appointment;
            var t = TimeAt(col, pt);
            hitResource = col.Resource;
            hitInterval = new TimeInterval(t, ActiveView.Scale);
            edited = src.Copy();
            edited.ResourceId = src.ResourceId;
            if (resizing)
            {
                var end = t + ActiveView.Scale;
                edited.AssignTimes(src.Start, end > src.Start ? end - src.Start : ActiveView.Scale);
            }
            else
            {
                var downCol = ColumnAt(downPoint);
                var offset = downCol == null ? TimeSpan.Zero : t - TimeAt(downCol, downPoint);
                edited.AssignTimes(src.Start + offset, src.Duration);
                if (!(col.Resource.Id is EmptyResourceId) && Allowed(OptionsCustomization.AllowAppointmentDragBetweenResources, src))
                    edited.ResourceId = col.Resource.Id;
            }
            return true;
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            try
            {
                if ((dragging || resizing) && e.Button == MouseButtons.Left)
                {
                    Appointment edited; Resource hitResource; TimeInterval hitInterval;
                    if (Edited(e.Location, out edited, out hitResource, out hitInterval)) Drop(downHit.Appointment, edited, hitInterval, hitResource, resizing);
                }
                else if (e.Button == MouseButtons.Right)
                    ShowPopupMenu(e.Location);
            }
            finally
            {
                dragging = resizing = false;
                state.AreAppointmentsDragged = state.IsAppointmentResized = false;
                downHit = null;
            }
        }

        /// <summary>Ends a drag or resize: AppointmentDrop / AppointmentResized decide, conflicts are checked, then the source takes the new times.</summary>
        internal void Drop(Appointment source, Appointment edited, TimeInterval hitInterval, Resource hitResource, bool resize)
        {
            bool allow;
            if (resize)
            {
                var e = new AppointmentResizeEventArgs(source, edited, hitInterval, hitResource);
                var h = AppointmentResized;
                if (h != null) h(this, e);
                allow = e.Allow;
            }
            else
            {
                var e = new AppointmentDragEventArgs(source, edited, hitInterval, hitResource);
                var h = AppointmentDrop;
                if (h != null) h(this, e);
                allow = e.Allow;
            }
            if (!allow || HasConflicts(source, edited)) { Invalidate(); return; }
            source.BeginUpdate();
            source.Start = edited.Start;
            source.Duration = edited.Duration;
            source.ResourceId = edited.ResourceId;
            source.EndUpdate();
            Invalidate();
        }

        /// <summary>Conflicts with the same resource's other appointments, as AllowAppointmentConflicts leaves them.</summary>
        internal bool HasConflicts(Appointment source, Appointment edited)
        {
            var mode = OptionsCustomization.AllowAppointmentConflicts;
            if (mode == AppointmentConflictsMode.Allowed || storage == null) return false;
            var conflicts = new AppointmentBaseCollection(storage.GetAppointments(edited.Interval).Where(a =>
                a != source && !(a.IsOccurrence && source.IsOccurrence && a.RecurrencePattern == source.RecurrencePattern && a.RecurrenceIndex == source.RecurrenceIndex)
                && ResourceBaseCollection.KeyEquals(a.ResourceId, edited.ResourceId) && a.Start < edited.End && a.End > edited.Start));
            if (mode == AppointmentConflictsMode.Custom)
            {
                var h = AllowAppointmentConflicts;
                if (h != null) { var e = new AppointmentConflictEventArgs(source, edited, conflicts); h(this, e); conflicts = e.Conflicts; }
            }
            return conflicts.Count > 0;
        }

        static bool Allowed(UsedAppointmentType used, Appointment apt)
        {
            switch (used)
            {
                case UsedAppointmentType.None: return false;
                case UsedAppointmentType.Recurring: return apt == null || apt.IsRecurring;
                case UsedAppointmentType.NonRecurring: return apt == null || !apt.IsRecurring;
                default: return true;
            }
        }

        bool AskAllow(AppointmentOperationEventHandler handler, UsedAppointmentType used, Appointment apt)
        {
            if (!Allowed(used, apt) && used != UsedAppointmentType.Custom) return false;
            if (handler == null || used != UsedAppointmentType.Custom) return true;
            var e = new AppointmentOperationEventArgs(apt);
            handler(this, e);
            return e.Allow;
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            if (e.Button != MouseButtons.Left) return;
            var hit = ActiveView.ViewInfo.CalcHitInfo(e.Location, true);
            if (hit.Appointment != null) ShowEditAppointmentForm(hit.Appointment);
            else if (hit.HitTest == SchedulerHitTest.Cell || hit.HitTest == SchedulerHitTest.AllDayArea) CreateAppointment(hit.HitTest == SchedulerHitTest.AllDayArea, false);
        }

        /// <summary>
        /// Only Delete and Enter are handled here. The DevExpress control also moves the selection
        /// with the arrow and paging keys and opens an in-place editor when the user types over a
        /// selected cell. This stub does none of that.
        /// </summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled) return;
            if (e.KeyCode == Keys.Delete && SelectedAppointments.Count > 0) DeleteSelectedAppointments();
            else if (e.KeyCode == Keys.Enter && SelectedAppointments.Count > 0) ShowEditAppointmentForm(SelectedAppointments[0]);
        }

        internal void DeleteSelectedAppointments()
        {
            foreach (var a in SelectedAppointments.ToList())
                if (AskAllow(AllowAppointmentDelete, OptionsCustomization.AllowAppointmentDelete, a)) a.Delete();
        }

        // ---- editing ----
        /// <summary>Creates an appointment at the selected interval and resource and opens its edit form (EditAppointmentFormShowing).</summary>
        public void CreateAppointment(bool allDay, bool recurring)
        {
            if (storage == null) return;
            var type = recurring ? AppointmentType.Pattern : AppointmentType.Normal;
            var apt = storage.CreateAppointment(type, selectedInterval.Start, selectedInterval.Duration);
            apt.AllDay = allDay;
            if (!(selectedResource.Id is EmptyResourceId)) apt.ResourceId = selectedResource.Id;
            if (!Allowed(OptionsCustomization.AllowAppointmentCreate, apt) || !AskAllow(AllowAppointmentCreate, OptionsCustomization.AllowAppointmentCreate, null)) return;
            ShowEditAppointmentForm(apt, recurring);
        }

        public void ShowEditAppointmentForm(Appointment apt) { ShowEditAppointmentForm(apt, false); }
        public void ShowEditAppointmentForm(Appointment apt, bool openRecurrenceForm) { ShowEditAppointmentForm(apt, openRecurrenceForm, false); }
        public void ShowEditAppointmentForm(Appointment apt, bool openRecurrenceForm, bool readOnly)
        {
            if (apt == null) return;
            if (storage != null && !storage.Appointments.IsNewAppointment(apt) && !AskAllow(AllowAppointmentEdit, OptionsCustomization.AllowAppointmentEdit, apt)) readOnly = true;
            var e = new AppointmentFormEventArgs(apt) { OpenRecurrenceForm = openRecurrenceForm, ReadOnly = readOnly };
            state.IsModalFormOpened = true;
            try
            {
                var h = EditAppointmentFormShowing;
                if (h != null) h(this, e);
                if (!e.Handled)
                    using (var form = new AppointmentForm(this, apt, openRecurrenceForm)) { form.ReadOnly = e.ReadOnly; e.DialogResult = form.ShowDialog(FindForm()); }
            }
            finally { state.IsModalFormOpened = false; }
            Invalidate();
        }

        // ---- popup menu ----
        internal SchedulerPopupMenu CreatePopupMenu(SchedulerHitInfo hit)
        {
            var menu = new SchedulerPopupMenu(SchedulerMenuItemId.DefaultMenu);
            var apt = hit.Appointment;
            if (apt != null)
            {
                menu.Id = SchedulerMenuItemId.AppointmentMenu;
                menu.AddItem(SchedulerMenuItemId.OpenAppointment, "&Open", () => ShowEditAppointmentForm(apt));
                if (apt.IsRecurring)
                    menu.AddItem(SchedulerMenuItemId.EditSeries, "Edit Series", () => ShowEditAppointmentForm(apt.RecurrencePattern ?? apt, true));
                if (apt.IsException) menu.AddItem(SchedulerMenuItemId.RestoreOccurrence, "Restore Default State", apt.RestoreOccurrence);
                var status = new SchedulerPopupMenu(SchedulerMenuItemId.StatusSubMenu) { Caption = "Show &Time As" };
                if (storage != null)
                    foreach (var s in storage.Appointments.Statuses) { var st = s; status.AddItem(SchedulerMenuItemId.Custom, s.MenuCaption ?? s.DisplayName, () => apt.StatusKey = st.Id); }
                menu.Items.Add(status);
                var labels = new SchedulerPopupMenu(SchedulerMenuItemId.LabelSubMenu) { Caption = "&Label As" };
                if (storage != null)
                    foreach (var l in storage.Appointments.Labels) { var lb = l; labels.AddItem(SchedulerMenuItemId.Custom, l.MenuCaption ?? l.DisplayName, () => apt.LabelKey = lb.Id); }
                menu.Items.Add(labels);
                menu.AddItem(apt.IsRecurring ? SchedulerMenuItemId.DeleteRecurringAppointment : SchedulerMenuItemId.DeleteAppointment, "&Delete", DeleteSelectedAppointments);
            }
            else
            {
                menu.AddItem(SchedulerMenuItemId.NewAppointment, "New Appoint&ment", () => CreateAppointment(false, false));
                menu.AddItem(SchedulerMenuItemId.NewAllDayEvent, "New All Day &Event", () => CreateAppointment(true, false));
                menu.AddItem(SchedulerMenuItemId.NewRecurringAppointment, "New Recurring Appoint&ment", () => CreateAppointment(false, true));
                menu.AddItem(SchedulerMenuItemId.GotoToday, "Go to &Today", GoToToday);
            }
            return menu;
        }

        internal void ShowPopupMenu(Point pt)
        {
            var hit = ActiveView.ViewInfo.CalcHitInfo(pt, OptionsBehavior.SelectOnRightClick);
            var menu = CreatePopupMenu(hit);
            var e = new PopupMenuShowingEventArgs(menu);
            var h = PopupMenuShowing;
            if (h != null) h(this, e);
            if (e.Menu == null || e.Menu.Items.Count == 0) return;
            state.IsPopupMenuOpened = true;
            var strip = e.Menu.ToContextMenuStrip();
            strip.Closed += (s, a) => { state.IsPopupMenuOpened = false; strip.BeginInvoke(new Action(strip.Dispose)); };
            strip.Show(this, pt);
        }

        // ---- reminders ----
        void OnReminderAlert(object sender, ReminderEventArgs e)
        {
            var args = new RemindersFormEventArgs(new ReminderAlertNotificationCollection(e.AlertNotifications));
            var h = RemindersFormShowing;
            if (h != null) h(this, args);
            if (args.Handled || !OptionsBehavior.ShowRemindersForm || args.AlertNotifications.Count == 0) return;
            var form = new DevExpress.XtraScheduler.Forms.RemindersForm(this);
            form.OnReminderAlert(new ReminderEventArgs(args.AlertNotifications));
        }

        // ---- layout persistence ----
        XElement LayoutXml()
        {
            // Only five values are saved: view type, group type, resources per page, and the day
            // and work-week time scales, on a root element of the stub's own. The DevExpress
            // control writes its full options in its own serializer format. A layout saved by it
            // therefore lacks these attributes, and ApplyLayout leaves every setting as it was for
            // it.
            return new XElement("SchedulerLayout", new XAttribute("Version", OptionsLayout.LayoutVersion ?? string.Empty),
                new XAttribute("ActiveViewType", activeViewType), new XAttribute("GroupType", groupType),
                new XAttribute("ResourcesPerPage", ActiveView.ResourcesPerPage),
                new XAttribute("DayTimeScale", (long)DayView.TimeScale.TotalMinutes), new XAttribute("WorkWeekTimeScale", (long)WorkWeekView.TimeScale.TotalMinutes));
        }
        void ApplyLayout(XElement x)
        {
            var version = (string)x.Attribute("Version") ?? string.Empty;
            if (version != (OptionsLayout.LayoutVersion ?? string.Empty))
            {
                var h = LayoutUpgrade;
                if (h != null) h(this, new DevExpress.Utils.LayoutUpgradeEventArgs(version));
            }
            SchedulerViewType vt; if (Enum.TryParse((string)x.Attribute("ActiveViewType"), out vt)) ActiveViewType = vt;
            SchedulerGroupType gt; if (Enum.TryParse((string)x.Attribute("GroupType"), out gt)) GroupType = gt;
            int per; if (int.TryParse((string)x.Attribute("ResourcesPerPage"), out per)) ActiveView.ResourcesPerPage = per;
            long m;
            if (long.TryParse((string)x.Attribute("DayTimeScale"), out m) && m > 0) DayView.TimeScale = TimeSpan.FromMinutes(m);
            if (long.TryParse((string)x.Attribute("WorkWeekTimeScale"), out m) && m > 0) WorkWeekView.TimeScale = TimeSpan.FromMinutes(m);
        }
        public void SaveLayoutToStream(Stream stream) { var b = System.Text.Encoding.UTF8.GetBytes(LayoutXml().ToString()); stream.Write(b, 0, b.Length); }
        public void RestoreLayoutFromStream(Stream stream)
        {
            if (stream == null) return;
            using (var r = new StreamReader(stream, System.Text.Encoding.UTF8, false, 1024, true)) { var s = r.ReadToEnd(); if (s.Length > 0) ApplyLayout(XElement.Parse(s)); }
        }
        public void SaveLayoutToXml(string path) { LayoutXml().Save(path); }
        public void RestoreLayoutFromXml(string path) { if (File.Exists(path)) ApplyLayout(XElement.Load(path)); }
        public void SaveLayoutToRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath(path))) key.SetValue("Layout", LayoutXml().ToString());
        }
        public void RestoreLayoutFromRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryPath(path)))
            {
                var s = key == null ? null : key.GetValue("Layout") as string;
                if (!string.IsNullOrEmpty(s)) ApplyLayout(XElement.Parse(s));
            }
        }
        static string RegistryPath(string path)
        {
            const string hkcu = "HKEY_CURRENT_USER\\";
            return path.StartsWith(hkcu, StringComparison.OrdinalIgnoreCase) ? path.Substring(hkcu.Length) : path;
        }

        // ---- printing ----
        public void ShowPrintPreview() { ShowPrintPreview(ActivePrintStyle); }
        public void ShowPrintPreview(SchedulerPrintStyle style) { SchedulerPrinter.Preview(this, style); }
        public void Print() { SchedulerPrinter.Print(this, ActivePrintStyle); }

        // ---- services ----
        /// <summary>The scheduler's services (ISchedulerStateService), else the control's.</summary>
        public new object GetService(Type service)
        {
            if (service == typeof(ISchedulerStateService)) return state;
            return base.GetService(service);
        }

        // ---- events ----
        public event EventHandler ActiveViewChanged;
        public event ActiveViewChangingEventHandler ActiveViewChanging;
        public event EventHandler GroupTypeChanged;
        public event EventHandler SelectionChanged;
        public event EventHandler VisibleIntervalChanged;
        public event AppointmentOperationEventHandler AllowAppointmentCreate;
        public event AppointmentOperationEventHandler AllowAppointmentDelete;
        public event AppointmentOperationEventHandler AllowAppointmentEdit;
        public event AppointmentConflictEventHandler AllowAppointmentConflicts;
        public event AppointmentDragEventHandler AppointmentDrag;
        public event AppointmentDragEventHandler AppointmentDrop;
        public event AppointmentResizeEventHandler AppointmentResizing;
        public event AppointmentResizeEventHandler AppointmentResized;
        public event AppointmentFormEventHandler EditAppointmentFormShowing;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event RemindersFormEventHandler RemindersFormShowing;
        public event QueryWorkTimeEventHandler QueryWorkTime;
        public event CustomDrawObjectEventHandler CustomDrawTimeCell;
        public event CustomDrawObjectEventHandler CustomDrawDayHeader;
        public event CustomDrawObjectEventHandler CustomDrawDayViewAllDayArea;
        public event CustomDrawObjectEventHandler CustomDrawAppointmentBackground;
        public event CustomDrawObjectEventHandler CustomDrawAppointment;
        public event AppointmentViewInfoCustomizingEventHandler AppointmentViewInfoCustomizing;
        public event AppointmentDisplayTextEventHandler InitAppointmentDisplayText;
        public event AppointmentImagesEventHandler InitAppointmentImages;
        public event DateNavigatorQueryActiveViewTypeHandler DateNavigatorQueryActiveViewType;
        public event DevExpress.Utils.LayoutUpgradeEventHandler LayoutUpgrade;

        /// <summary>The date navigator asks which view to show for the days picked in it.</summary>
        internal SchedulerViewType QueryViewTypeForDays(DayIntervalCollection days)
        {
            var proposed = days.Count <= 1 ? SchedulerViewType.Day : days.Count <= 7 ? (activeViewType == SchedulerViewType.Day ? SchedulerViewType.WorkWeek : activeViewType) : SchedulerViewType.Month;
            var e = new DateNavigatorQueryActiveViewTypeEventArgs(activeViewType, proposed, days);
            var h = DateNavigatorQueryActiveViewType;
            if (h != null) h(this, e);
            return e.NewViewType;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Storage = null;
            base.Dispose(disposing);
        }
    }

    public partial class SchedulerServices
    {
        /// <summary>
        /// This stub's services object carries only SchedulerState. The DevExpress
        /// SchedulerServices also exposes other services, such as date-time navigation and
        /// selection.
        /// </summary>
        internal SchedulerServices(ISchedulerStateService state) { SchedulerState = state; }
        public ISchedulerStateService SchedulerState { get; private set; }
    }
}

namespace DevExpress.XtraScheduler.Services
{
    public interface ISchedulerStateService
    {
        bool AreAppointmentsDragged { get; }
        bool IsAnimationActive { get; }
        bool IsAppointmentResized { get; }
        bool IsInplaceEditorOpened { get; }
        bool IsModalFormOpened { get; }
        bool IsPopupMenuOpened { get; }
        bool IsDataRefreshAllowed { get; }
    }

    /// <summary>What the scheduler is busy with (dragging, a form or a menu open), kept by the control.</summary>
    public partial class SchedulerStateService : ISchedulerStateService
    {
        public bool AreAppointmentsDragged { get; internal set; }
        public bool IsAnimationActive { get; internal set; }
        public bool IsAppointmentResized { get; internal set; }
        /// <summary>
        /// Nothing in this stub ever sets IsInplaceEditorOpened, because it has no in-place editor,
        /// so the flag stays false. In the DevExpress control it becomes true while an
        /// appointment's subject is being typed in place, and that blocks IsDataRefreshAllowed.
        /// </summary>
        public bool IsInplaceEditorOpened { get; internal set; }
        public bool IsModalFormOpened { get; internal set; }
        public bool IsPopupMenuOpened { get; internal set; }
        public bool IsDataRefreshAllowed
        {
            get { return !AreAppointmentsDragged && !IsAppointmentResized && !IsInplaceEditorOpened && !IsModalFormOpened && !IsPopupMenuOpened; }
        }
    }
}
