// Stand-in for DevExpress.XtraScheduler time types (TimeInterval, TimeIntervalCollection, TimeOfDayInterval,
// WorkTimeInterval, TimeSlot, TimeRuler and their collections), written from the program's calls.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraScheduler
{
    public partial class TimeInterval
    {
        DateTime start;
        DateTime end;

        public TimeInterval() { }
        public TimeInterval(DateTime start, DateTime end)
        {
            if (end < start) { var t = start; start = end; end = t; }
            this.start = start; this.end = end;
        }
        public TimeInterval(DateTime start, TimeSpan duration) : this(start, start + duration) { }

        public DateTime Start
        {
            get { return start; }
            set { var d = Duration; start = value; end = value + d; }
        }
        public DateTime End
        {
            get { return end; }
            set { end = value < start ? start : value; }
        }
        public TimeSpan Duration
        {
            get { return end - start; }
            set { end = start + (value < TimeSpan.Zero ? TimeSpan.Zero : value); }
        }
        public bool AllDay { get; set; }

        public bool Contains(DateTime date) { return date >= start && date < end; }
        public bool Contains(TimeInterval interval) { return interval.start >= start && interval.end <= end; }
        public bool IntersectsWith(TimeInterval interval)
        {
            if (interval == null) return false;
            if (interval.Duration == TimeSpan.Zero || Duration == TimeSpan.Zero)
                return interval.start >= start && interval.start <= end || start >= interval.start && start <= interval.end;
            return interval.start < end && interval.end > start;
        }
        public TimeInterval Clone() { return new TimeInterval(start, end) { AllDay = AllDay }; }

        public override bool Equals(object obj)
        {
            var other = obj as TimeInterval;
            return other != null && other.start == start && other.end == end;
        }
        public override int GetHashCode() { return start.GetHashCode() ^ end.GetHashCode(); }
        public override string ToString() { return string.Format("{0} - {1}", start, end); }
    }

    public partial class TimeIntervalCollection : List<TimeInterval>
    {
        public TimeInterval Interval
        {
            get { return Count == 0 ? new TimeInterval() : new TimeInterval(this.Min(i => i.Start), this.Max(i => i.End)); }
        }
        public DateTime Start { get { return Interval.Start; } }
        public DateTime End { get { return Interval.End; } }
    }

    /// <summary>A span of the day (from midnight).</summary>
    public partial class TimeOfDayInterval
    {
        public TimeOfDayInterval() { }
        public TimeOfDayInterval(TimeSpan start, TimeSpan end) { Start = start; End = end; }
        public TimeSpan Start { get; set; }
        public TimeSpan End { get; set; }
        public TimeSpan Duration { get { return End - Start; } }
        public bool Contains(TimeSpan time) { return time >= Start && time < End; }
    }

    public partial class WorkTimeInterval : TimeOfDayInterval
    {
        public WorkTimeInterval() : base(TimeSpan.FromHours(8), TimeSpan.FromHours(17)) { }
        public WorkTimeInterval(TimeSpan start, TimeSpan end) : base(start, end) { }
    }

    public partial class WorkTimeIntervalCollection : List<TimeOfDayInterval>
    {
        public bool ContainsTime(TimeSpan time) { return this.Any(i => i.Contains(time)); }
    }

    public partial class TimeSlot
    {
        public TimeSlot() { }
        public TimeSlot(TimeSpan value, string displayName) { Value = value; DisplayName = displayName; MenuCaption = displayName; }
        public TimeSlot(TimeSpan value, string displayName, string menuCaption) { Value = value; DisplayName = displayName; MenuCaption = menuCaption; }
        public TimeSpan Value { get; set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
    }

    public partial class TimeSlotCollection : List<TimeSlot>
    {
        public new void Clear() { base.Clear(); }
    }

    /// <summary>Time ruler of the day views: plain property bag.</summary>
    public partial class TimeRuler
    {
        public string Caption { get; set; }
        public TimeMarkerVisibility TimeMarkerVisibility { get; set; }
        public bool Visible { get; set; } = true;
        public bool AdjustForDaylightSavingTime { get; set; } = true;
        public bool ShowMinutes { get; set; }
    }

    public partial class TimeRulerCollection : List<TimeRuler> { }
}
