// Stand-in for the event arguments and delegates of DevExpress.XtraScheduler that the program handles.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraScheduler.Drawing;

namespace DevExpress.XtraScheduler
{
    public delegate void PersistentObjectsEventHandler(object sender, PersistentObjectsEventArgs e);
    public delegate void PersistentObjectCancelEventHandler(object sender, PersistentObjectCancelEventArgs e);
    public delegate void TimeIntervalEventHandler(object sender, TimeIntervalEventArgs e);
    public delegate void FetchAppointmentsEventHandler(object sender, FetchAppointmentsEventArgs e);
    public delegate void ReminderEventHandler(object sender, ReminderEventArgs e);
    public delegate void RemindersFormEventHandler(object sender, RemindersFormEventArgs e);
    public delegate void AppointmentFormEventHandler(object sender, AppointmentFormEventArgs e);
    public delegate void AppointmentOperationEventHandler(object sender, AppointmentOperationEventArgs e);
    public delegate void AppointmentConflictEventHandler(object sender, AppointmentConflictEventArgs e);
    public delegate void AppointmentDragEventHandler(object sender, AppointmentDragEventArgs e);
    public delegate void AppointmentResizeEventHandler(object sender, AppointmentResizeEventArgs e);
    public delegate void QueryWorkTimeEventHandler(object sender, QueryWorkTimeEventArgs e);
    public delegate void CustomDrawObjectEventHandler(object sender, CustomDrawObjectEventArgs e);
    public delegate void AppointmentViewInfoCustomizingEventHandler(object sender, AppointmentViewInfoCustomizingEventArgs e);
    public delegate void AppointmentImagesEventHandler(object sender, AppointmentImagesEventArgs e);
    public delegate void AppointmentDisplayTextEventHandler(object sender, AppointmentDisplayTextEventArgs e);
    public delegate void ActiveViewChangingEventHandler(object sender, ActiveViewChangingEventArgs e);
    public delegate void DateNavigatorQueryActiveViewTypeHandler(object sender, DateNavigatorQueryActiveViewTypeEventArgs e);
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    public partial class PersistentObjectsEventArgs : EventArgs
    {
        public PersistentObjectsEventArgs(IEnumerable<object> objects) { Objects = new List<object>(objects); }
        public List<object> Objects { get; private set; }
    }

    public partial class PersistentObjectEventArgs : EventArgs
    {
        public PersistentObjectEventArgs(object obj) { Object = obj; }
        public object Object { get; private set; }
    }

    public partial class PersistentObjectCancelEventArgs : PersistentObjectEventArgs
    {
        public PersistentObjectCancelEventArgs(object obj) : base(obj) { }
        public bool Cancel { get; set; }
    }

    public partial class TimeIntervalEventArgs : EventArgs
    {
        public TimeIntervalEventArgs(TimeInterval interval) { Interval = interval; }
        public TimeInterval Interval { get; private set; }
    }

    public partial class FetchAppointmentsEventArgs : TimeIntervalEventArgs
    {
        public FetchAppointmentsEventArgs(TimeInterval interval) : base(interval) { }
    }

    public partial class ReminderAlertNotification
    {
        public ReminderAlertNotification(Reminder reminder, Appointment actualAppointment) { Reminder = reminder; ActualAppointment = actualAppointment; }
        public Reminder Reminder { get; private set; }
        public Appointment ActualAppointment { get; private set; }
        public bool Handled { get; set; }
        public bool Ignore { get; set; }
    }

    public partial class ReminderAlertNotificationCollection : List<ReminderAlertNotification>
    {
        public ReminderAlertNotificationCollection() { }
        public ReminderAlertNotificationCollection(IEnumerable<ReminderAlertNotification> items) : base(items) { }
    }

    public partial class ReminderEventArgs : EventArgs
    {
        public ReminderEventArgs(ReminderAlertNotificationCollection alertNotifications) { AlertNotifications = alertNotifications; }
        public ReminderAlertNotificationCollection AlertNotifications { get; private set; }
    }

    public partial class RemindersFormEventArgs : ReminderEventArgs
    {
        public RemindersFormEventArgs(ReminderAlertNotificationCollection alertNotifications) : base(alertNotifications) { }
        public bool Handled { get; set; }
    }

    public partial class AppointmentEventArgs : EventArgs
    {
        public AppointmentEventArgs(Appointment appointment) { Appointment = appointment; }
        public Appointment Appointment { get; private set; }
    }

    public partial class AppointmentFormEventArgs : AppointmentEventArgs
    {
        public AppointmentFormEventArgs(Appointment appointment) : base(appointment) { }
        public bool Handled { get; set; }
        public bool ReadOnly { get; set; }
        public bool OpenRecurrenceForm { get; set; }
        public DialogResult DialogResult { get; set; }
        public IWin32Window Parent { get; set; }
    }

    public partial class AppointmentOperationEventArgs : AppointmentEventArgs
    {
        public AppointmentOperationEventArgs(Appointment appointment) : base(appointment) { Allow = true; }
        public bool Allow { get; set; }
        public bool Recurring { get { return Appointment != null && Appointment.IsRecurring; } }
    }

    public partial class AppointmentConflictEventArgs : AppointmentEventArgs
    {
        public AppointmentConflictEventArgs(Appointment appointment, Appointment clone, AppointmentBaseCollection conflicts) : base(appointment)
        {
            AppointmentClone = clone; Conflicts = conflicts;
        }
        public Appointment AppointmentClone { get; private set; }
        public AppointmentBaseCollection Conflicts { get; private set; }
        public TimeInterval Interval { get { return AppointmentClone == null ? null : AppointmentClone.Interval; } }
    }

    public partial class AppointmentDragEventArgs : EventArgs
    {
        public AppointmentDragEventArgs(Appointment source, Appointment edited, TimeInterval hitInterval, Resource hitResource)
        {
            SourceAppointment = source; EditedAppointment = edited; HitInterval = hitInterval; HitResource = hitResource; Allow = true;
        }
        public Appointment SourceAppointment { get; private set; }
        public Appointment EditedAppointment { get; private set; }
        public TimeInterval HitInterval { get; private set; }
        public Resource HitResource { get; private set; }
        public bool Allow { get; set; }
        public bool Handled { get; set; }
    }

    public partial class AppointmentResizeEventArgs : EventArgs
    {
        public AppointmentResizeEventArgs(Appointment source, Appointment edited, TimeInterval hitInterval, Resource hitResource)
        {
            SourceAppointment = source; EditedAppointment = edited; HitInterval = hitInterval; HitResource = hitResource; Allow = true;
        }
        public Appointment SourceAppointment { get; private set; }
        public Appointment EditedAppointment { get; private set; }
        public TimeInterval HitInterval { get; private set; }
        public Resource HitResource { get; private set; }
        public bool Allow { get; set; }
        public bool Handled { get; set; }
    }

    public partial class QueryWorkTimeEventArgs : EventArgs
    {
        public QueryWorkTimeEventArgs(TimeInterval interval, Resource resource) { Interval = interval; Resource = resource; WorkTimes = new WorkTimeIntervalCollection(); }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public WorkTimeIntervalCollection WorkTimes { get; private set; }
    }

    /// <summary>Custom drawing of a part of the scheduler; the stand-in draws with plain GDI+ (DrawDefault).</summary>
    public partial class CustomDrawObjectEventArgs : EventArgs
    {
        readonly Action drawDefault;
        public CustomDrawObjectEventArgs(object objectInfo, Rectangle bounds, DevExpress.Utils.Drawing.GraphicsCache cache, Action drawDefault)
        {
            ObjectInfo = objectInfo; Bounds = bounds; Cache = cache; this.drawDefault = drawDefault;
        }
        public object ObjectInfo { get; private set; }
        public Rectangle Bounds { get; private set; }
        public DevExpress.Utils.Drawing.GraphicsCache Cache { get; private set; }
        public Graphics Graphics { get { return Cache == null ? null : Cache.Graphics; } }
        public bool Handled { get; set; }
        /// <summary>
        /// When no default drawing is passed in, DrawDefault does nothing in this stub, whereas the
        /// DevExpress method paints the element's standard look.
        /// </summary>
        public void DrawDefault() { if (drawDefault != null) drawDefault(); }
    }

    public partial class AppointmentViewInfoCustomizingEventArgs : EventArgs
    {
        public AppointmentViewInfoCustomizingEventArgs(AppointmentViewInfo viewInfo) { ViewInfo = viewInfo; }
        public AppointmentViewInfo ViewInfo { get; private set; }
    }

    public partial class AppointmentImagesEventArgs : AppointmentEventArgs
    {
        public AppointmentImagesEventArgs(Appointment appointment, AppointmentViewInfo viewInfo, AppointmentImageInfoCollection images) : base(appointment)
        {
            ViewInfo = viewInfo; ImageInfoList = images;
        }
        public AppointmentViewInfo ViewInfo { get; private set; }
        public AppointmentImageInfoCollection ImageInfoList { get; private set; }
    }

    public partial class AppointmentDisplayTextEventArgs : AppointmentEventArgs
    {
        public AppointmentDisplayTextEventArgs(AppointmentViewInfo viewInfo) : base(viewInfo.Appointment)
        {
            ViewInfo = viewInfo; Text = viewInfo.DisplayText; Description = viewInfo.Description;
        }
        public AppointmentViewInfo ViewInfo { get; private set; }
        public string Text { get; set; }
        public string Description { get; set; }
    }

    public partial class ActiveViewChangingEventArgs : EventArgs
    {
        public ActiveViewChangingEventArgs(SchedulerViewBase oldView, SchedulerViewBase newView) { OldView = oldView; NewView = newView; }
        public SchedulerViewBase OldView { get; private set; }
        public SchedulerViewBase NewView { get; private set; }
        public bool Cancel { get; set; }
    }

    public partial class DateNavigatorQueryActiveViewTypeEventArgs : EventArgs
    {
        public DateNavigatorQueryActiveViewTypeEventArgs(SchedulerViewType oldViewType, SchedulerViewType newViewType, DayIntervalCollection selectedDays)
        {
            OldViewType = oldViewType; NewViewType = newViewType; SelectedDays = selectedDays;
        }
        public SchedulerViewType OldViewType { get; private set; }
        public SchedulerViewType NewViewType { get; set; }
        public DayIntervalCollection SelectedDays { get; private set; }
    }

    public partial class DayIntervalCollection : TimeIntervalCollection { }

    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(SchedulerPopupMenu menu) { Menu = menu; }
        public SchedulerPopupMenu Menu { get; set; }
    }
}
