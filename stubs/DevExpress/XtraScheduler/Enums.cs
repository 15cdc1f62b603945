// Stand-in for the enumerations of DevExpress.XtraScheduler that the program's files name (written from the callers).
using System;

namespace DevExpress.XtraScheduler
{
    public enum AppointmentType { Normal, Pattern, Occurrence, ChangedOccurrence, DeletedOccurrence }
    public enum SchedulerViewType { Day, Week, Month, Timeline, WorkWeek, FullWeek, Gantt, Agenda, Year }
    public enum SchedulerGroupType { None, Date, Resource }
    public enum UsedAppointmentType { None, Recurring, NonRecurring, All, Custom }
    public enum AppointmentConflictsMode { Allowed, Forbidden, Custom }
    public enum RecurrentAppointmentAction { Ask, Series, Occurrence, Cancel }
    public enum TimeMarkerVisibility { Never, TodayView, Always }
    public enum NavigationButtonVisibility { Auto, Always, Never }
    public enum DstBehaviorType { Never, AlwaysAdjust, AdjustForNonRecurring }
    public enum RecurrenceType { Daily, Weekly, Monthly, Yearly, Minutely, Hourly }
    public enum RecurrenceRange { NoEndDate, OccurrenceCount, EndByDate }
    public enum FieldValueType { None, Integer, Decimal, DateTime, String, Boolean, Object }
    public enum AppointmentStatusType { Free, Tentative, Busy, OutOfOffice, WorkingElsewhere, Custom }
    public enum AppointmentImageType { Recurrence, RecurrenceException, Reminder, Custom }
    public enum ToolTipVisibility { Never, Standard, Always }
    public enum FirstDayOfWeek { System, Sunday, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday }

    [Flags]
    public enum WeekDays
    {
        Sunday = 1, Monday = 2, Tuesday = 4, Wednesday = 8, Thursday = 16, Friday = 32, Saturday = 64,
        WorkDays = Monday | Tuesday | Wednesday | Thursday | Friday,
        WeekendDays = Sunday | Saturday,
        EveryDay = WorkDays | WeekendDays
    }

    /// <summary>What lies under a point of the scheduler. The appointment parts are 128..1024 (the program tests those numbers).</summary>
    public enum SchedulerHitTest
    {
        None = 0, Cell = 1, ResourceHeader = 2, DayHeader = 4, AllDayArea = 8, TimeRuler = 16, Undefined = 32,
        AppointmentContent = 128, AppointmentResizingTopEdge = 256, AppointmentResizingBottomEdge = 512, AppointmentMoveEdge = 1024
    }

    /// <summary>Ids of the scheduler's own popup-menu items; the status and label sub-menus are 17 and 18 (the program uses those numbers).</summary>
    public enum SchedulerMenuItemId
    {
        Custom = 0, OpenAppointment = 1, PrintAppointment = 2, DeleteAppointment = 3, EditSeries = 4, RestoreOccurrence = 5,
        NewAppointment = 6, NewAllDayEvent = 7, NewRecurringAppointment = 8, NewRecurringEvent = 9, GotoThisDay = 10,
        GotoToday = 11, GotoDate = 12, DeleteRecurringAppointment = 13, AppointmentDragMenu = 14, SwitchViewMenu = 15,
        DefaultMenu = 16, StatusSubMenu = 17, LabelSubMenu = 18, AppointmentMenu = 19, RulerMenu = 20
    }
}
