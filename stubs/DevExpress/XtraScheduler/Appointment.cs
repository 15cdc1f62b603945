// Stand-in for DevExpress.XtraScheduler.Appointment, its custom fields, recurrence (RecurrenceInfo,
// OccurrenceCalculator) and reminders, written from the program's calls.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;

namespace DevExpress.XtraScheduler
{
    public interface IPersistentObject
    {
        CustomFieldCollection CustomFields { get; }
        bool IsDisposed { get; }
        object Id { get; }
        object GetSourceObject(ISchedulerStorageBase storage);
        object GetRow(ISchedulerStorageBase storage);
    }

    /// <summary>Marks a storage (SchedulerStorage / SchedulerDataStorage) for GetRow and GetSourceObject.</summary>
    public interface ISchedulerStorageBase
    {
        AppointmentStorage Appointments { get; }
        ResourceStorage Resources { get; }
    }

    /// <summary>Named values of an appointment beyond the standard ones (filled from the custom field mappings).</summary>
    public partial class CustomFieldCollection
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        internal Action<string, object> Changed;

        public object this[string name]
        {
            get { object v; return values.TryGetValue(name, out v) ? v : null; }
            set
            {
                object old;
                values.TryGetValue(name, out old);
                values[name] = value;
                if (!Equals(old, value) && Changed != null) Changed(name, value);
            }
        }
        public int Count { get { return values.Count; } }
        public IEnumerable<string> Names { get { return values.Keys; } }
        internal void SetSilently(string name, object value) { values[name] = value; }
        internal void CopyTo(CustomFieldCollection other) { foreach (var kv in values) other.values[kv.Key] = kv.Value; }
    }

    public partial class Appointment : IPersistentObject, IDisposable
    {
        DateTime start;
        TimeSpan duration;
        string subject = string.Empty, description = string.Empty, location = string.Empty;
        object labelKey = 0, statusKey = 0, resourceId = EmptyResourceId.Id;
        bool allDay;
        internal AppointmentStorage storage;
        internal object row;
        internal int updateCount;
        internal bool dirty;
        internal Appointment pattern;
        internal int recurrenceIndex = -1;
        readonly CustomFieldCollection customFields = new CustomFieldCollection();
        readonly ReminderCollection reminders;
        RecurrenceInfo recurrenceInfo;

        public Appointment() : this(AppointmentType.Normal) { }
        public Appointment(AppointmentType type) : this(type, DateTime.Today, TimeSpan.FromMinutes(30)) { }
        public Appointment(AppointmentType type, DateTime start, DateTime end) : this(type, start, end - start) { }
        public Appointment(AppointmentType type, DateTime start, TimeSpan duration)
        {
            Type = type;
            this.start = start;
            this.duration = duration < TimeSpan.Zero ? TimeSpan.Zero : duration;
            reminders = new ReminderCollection(this);
            customFields.Changed = (n, v) => OnChanged();
            if (type == AppointmentType.Pattern) recurrenceInfo = new RecurrenceInfo(start) { Owner = this };
        }
        public Appointment(AppointmentType type, DateTime start, DateTime end, string subject) : this(type, start, end) { this.subject = subject ?? string.Empty; }

        public object Id { get; internal set; }
        public AppointmentType Type { get; internal set; }
        public bool IsDisposed { get; internal set; }

        public DateTime Start { get { return start; } set { if (start != value) { start = value; OnChanged(); } } }
        public DateTime End
        {
            get { return start + duration; }
            set { var d = value - start; if (d < TimeSpan.Zero) d = TimeSpan.Zero; if (d != duration) { duration = d; OnChanged(); } }
        }
        public TimeSpan Duration { get { return duration; } set { if (value < TimeSpan.Zero) value = TimeSpan.Zero; if (duration != value) { duration = value; OnChanged(); } } }
        public bool AllDay { get { return allDay; } set { if (allDay != value) { allDay = value; OnChanged(); } } }
        public string Subject { get { return subject; } set { if (subject != value) { subject = value ?? string.Empty; OnChanged(); } } }
        public string Description { get { return description; } set { if (description != value) { description = value ?? string.Empty; OnChanged(); } } }
        public string Location { get { return location; } set { if (location != value) { location = value ?? string.Empty; OnChanged(); } } }
        public object LabelKey { get { return labelKey; } set { if (!Equals(labelKey, value)) { labelKey = value; OnChanged(); } } }
        public object StatusKey { get { return statusKey; } set { if (!Equals(statusKey, value)) { statusKey = value; OnChanged(); } } }
        public object ResourceId { get { return resourceId; } set { var v = value ?? EmptyResourceId.Id; if (!Equals(resourceId, v)) { resourceId = v; OnChanged(); } } }
        public CustomFieldCollection CustomFields { get { return customFields; } }
        public TimeInterval Interval { get { return new TimeInterval(start, duration); } }

        public RecurrenceInfo RecurrenceInfo
        {
            get { return pattern != null ? pattern.RecurrenceInfo : recurrenceInfo; }
        }
        internal void SetRecurrenceInfo(RecurrenceInfo info) { recurrenceInfo = info; if (info != null) info.Owner = this; }

        /// <summary>For an occurrence or an exception: the series' pattern; otherwise Nothing.</summary>
        public Appointment RecurrencePattern { get { return pattern; } }
        public int RecurrenceIndex { get { return recurrenceIndex; } }
        public bool IsRecurring { get { return Type != AppointmentType.Normal; } }
        public bool IsOccurrence { get { return Type == AppointmentType.Occurrence; } }
        public bool IsException { get { return Type == AppointmentType.ChangedOccurrence || Type == AppointmentType.DeletedOccurrence; } }

        public ReminderCollection Reminders { get { return reminders; } }
        public Reminder Reminder { get { return reminders.Count > 0 ? reminders[0] : null; } }
        public bool HasReminder
        {
            get { return reminders.Count > 0; }
            set { if (value && reminders.Count == 0) reminders.Add(new Reminder(this)); else if (!value && reminders.Count > 0) reminders.Clear(); }
        }

        /// <summary>
        /// The storage argument is ignored here: the stub returns the row it kept for the
        /// appointment (for an occurrence, its pattern's row). The library's GetRow instead looks
        /// up the row bound in the storage passed in.
        /// </summary>
        public object GetRow(ISchedulerStorageBase storage) { var a = BaseOf(); return a.row; }
        public object GetSourceObject(ISchedulerStorageBase storage) { return GetRow(storage); }
        Appointment BaseOf() { return Type == AppointmentType.Occurrence && pattern != null ? pattern : this; }


        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if (updateCount > 0 && --updateCount == 0 && dirty) { dirty = false; Notify(); } }

        void OnChanged()
        {
            if (storage == null && pattern == null) return;
            if (updateCount > 0) { dirty = true; return; }
            Notify();
        }
        void Notify()
        {
            if (Type == AppointmentType.Occurrence && pattern != null && pattern.storage != null)
            {
                // Changing one occurrence of a series turns it into an exception of its own.
                pattern.storage.ChangeOccurrence(this);
                return;
            }
            if (storage != null) storage.OnAppointmentChanged(this);
        }

        /// <summary>A new, unattached appointment with the same values (not an occurrence).</summary>
        public Appointment Copy()
        {
            var type = Type == AppointmentType.Pattern ? AppointmentType.Pattern : AppointmentType.Normal;
            var a = new Appointment(type, start, duration);
            a.CopyValuesFrom(this);
            if (type == AppointmentType.Pattern && RecurrenceInfo != null) a.SetRecurrenceInfo(RecurrenceInfo.Clone(true));
            return a;
        }
        internal void CopyValuesFrom(Appointment src)
        {
            subject = src.subject; description = src.description; location = src.location;
            labelKey = src.labelKey; statusKey = src.statusKey; resourceId = src.resourceId; allDay = src.allDay;
            src.customFields.CopyTo(customFields);
            reminders.Clear();
            foreach (var r in src.reminders) reminders.Add(new Reminder(this) { TimeBeforeStart = r.TimeBeforeStart });
        }
        internal void AssignTimes(DateTime s, TimeSpan d) { start = s; duration = d; }

        /// <summary>Deletes the appointment from its storage (an occurrence becomes a deleted exception).</summary>
        public void Delete()
        {
            if (Type == AppointmentType.Occurrence && pattern != null && pattern.storage != null) { pattern.storage.DeleteOccurrence(this); return; }
            if (storage != null) storage.Remove(this);
        }

        /// <summary>Turns a changed or deleted occurrence back into a plain occurrence of its series.</summary>
        public void RestoreOccurrence()
        {
            if (IsException && pattern != null && pattern.storage != null) pattern.storage.Remove(this);
        }

        public AppointmentBaseCollection GetExceptions()
        {
            var list = new AppointmentBaseCollection();
            if (Type == AppointmentType.Pattern && storage != null) list.AddRange(storage.ExceptionsOf(this));
            return list;
        }

        internal Appointment CreateOccurrence(int index, DateTime occStart)
        {
            var o = new Appointment(AppointmentType.Occurrence, occStart, duration);
            o.CopyValuesFrom(this);
            o.pattern = this;
            o.recurrenceIndex = index;
            o.Id = Id;
            return o;
        }

        /// <summary>Releases an appointment that no storage holds (one in a storage stays usable).</summary>
        public void Dispose()
        {
            if (storage != null || (pattern != null && pattern.storage != null)) return;
            reminders.Clear();
            IsDisposed = true;
        }

        object IPersistentObject.Id { get { return Id; } }
        public override string ToString() { return string.Format("{0} {1:g}-{2:t}", subject, start, End); }
    }

    public partial class AppointmentBaseCollection : List<Appointment>
    {
        public AppointmentBaseCollection() { }
        public AppointmentBaseCollection(IEnumerable<Appointment> items) : base(items) { }
        public new AppointmentBaseCollection FindAll(Predicate<Appointment> match) { return new AppointmentBaseCollection(base.FindAll(match)); }
        int updateCount;
        /// <summary>Marks a batch of changes to the list (it raises no notifications of its own).</summary>
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() { if (updateCount > 0) updateCount--; }
    }

    public partial class AppointmentCollection : AppointmentBaseCollection { }

    /// <summary>How an appointment repeats. Kept in the data source as XML (ToXml / FromXml).</summary>
    public partial class RecurrenceInfo
    {
        static readonly string[] DateFormats = { "MM/dd/yyyy HH:mm:ss", "M/d/yyyy H:mm:ss", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-ddTHH:mm:ss", "o" };
        internal Appointment Owner;

        public RecurrenceInfo() : this(DateTime.Today) { }
        public RecurrenceInfo(DateTime start)
        {
            Id = Guid.NewGuid();
            Start = start;
            End = start;
            Type = RecurrenceType.Daily;
            Range = RecurrenceRange.NoEndDate;
            Periodicity = 1;
            OccurrenceCount = 1;
            WeekDays = WeekDays.EveryDay;
            DayNumber = start.Day;
            Month = start.Month;
            WeekOfMonth = 1;
        }

        public Guid Id { get; set; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public TimeSpan Duration { get; set; }
        public RecurrenceType Type { get; set; }
        public RecurrenceRange Range { get; set; }
        public int Periodicity { get; set; }
        public int OccurrenceCount { get; set; }
        public WeekDays WeekDays { get; set; }
        public int DayNumber { get; set; }
        public int Month { get; set; }
        public int WeekOfMonth { get; set; }
        public FirstDayOfWeek FirstDayOfWeek { get; set; }
        public bool AllDay { get; set; }

        public RecurrenceInfo Clone(bool newId)
        {
            var r = (RecurrenceInfo)MemberwiseClone();
            r.Owner = null;
            r.cacheKey = null;
            r.cache = null;
            if (newId) r.Id = Guid.NewGuid();
            return r;
        }
        public void Assign(RecurrenceInfo src)
        {
            Start = src.Start; End = src.End; Type = src.Type; Range = src.Range; Periodicity = src.Periodicity;
            OccurrenceCount = src.OccurrenceCount; WeekDays = src.WeekDays; DayNumber = src.DayNumber; Month = src.Month;
            WeekOfMonth = src.WeekOfMonth; FirstDayOfWeek = src.FirstDayOfWeek; AllDay = src.AllDay;
        }

        static string D(DateTime d) { return d.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture); }
        static DateTime P(string s, DateTime dflt)
        {
            DateTime d;
            if (string.IsNullOrEmpty(s)) return dflt;
            return DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)
                || DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, out d) ? d : dflt;
        }
        static int I(XElement e, string n, int dflt) { int v; var a = (string)e.Attribute(n); return a != null && int.TryParse(a, out v) ? v : dflt; }

        public string ToXml() { return ToXml(-1); }
        internal string ToXml(int index)
        {
            var e = new XElement("RecurrenceInfo",
                new XAttribute("Start", D(Start)), new XAttribute("End", D(End)),
                new XAttribute("WeekDays", (int)WeekDays), new XAttribute("Id", Id.ToString()),
                new XAttribute("OccurrenceCount", OccurrenceCount), new XAttribute("Range", (int)Range),
                new XAttribute("Type", (int)Type), new XAttribute("Periodicity", Periodicity),
                new XAttribute("DayNumber", DayNumber), new XAttribute("WeekOfMonth", WeekOfMonth),
                new XAttribute("Month", Month));
            if (index >= 0) e.Add(new XAttribute("Index", index));
            return e.ToString(SaveOptions.DisableFormatting);
        }

        public void FromXml(string xml) { int index; FromXml(xml, out index); }
        internal void FromXml(string xml, out int index)
        {
            index = -1;
            if (string.IsNullOrWhiteSpace(xml)) return;
            var e = XElement.Parse(xml);
            Start = P((string)e.Attribute("Start"), Start);
            End = P((string)e.Attribute("End"), End);
            WeekDays = (WeekDays)I(e, "WeekDays", (int)WeekDays);
            Guid g; if (Guid.TryParse((string)e.Attribute("Id"), out g)) Id = g;
            OccurrenceCount = I(e, "OccurrenceCount", OccurrenceCount);
            Range = (RecurrenceRange)I(e, "Range", (int)Range);
            Type = (RecurrenceType)I(e, "Type", (int)Type);
            Periodicity = Math.Max(1, I(e, "Periodicity", Periodicity));
            DayNumber = I(e, "DayNumber", DayNumber);
            WeekOfMonth = I(e, "WeekOfMonth", WeekOfMonth);
            Month = I(e, "Month", Month);
            index = I(e, "Index", -1);
        }

        static WeekDays Flag(DayOfWeek d) { return (WeekDays)(1 << (int)d); }

        bool Matches(DateTime day, DateTime first)
        {
            switch (Type)
            {
                case RecurrenceType.Daily:
                    if (WeekDays != WeekDays.EveryDay && WeekDays != 0) return (WeekDays & Flag(day.DayOfWeek)) != 0;
                    return ((day - first.Date).Days % Periodicity) == 0;
                case RecurrenceType.Weekly:
                    {
                        var weekStart = first.Date.AddDays(-(int)first.DayOfWeek);
                        var weeks = (day - weekStart).Days / 7;
                        return weeks % Periodicity == 0 && (WeekDays & Flag(day.DayOfWeek)) != 0;
                    }
                case RecurrenceType.Monthly:
                    {
                        var months = (day.Year - first.Year) * 12 + day.Month - first.Month;
                        return months % Periodicity == 0 && MatchesDayOfMonth(day);
                    }
                case RecurrenceType.Yearly:
                    return day.Month == Month && (day.Year - first.Year) % Periodicity == 0 && MatchesDayOfMonth(day);
                default:
                    return true;
            }
        }

        bool MatchesDayOfMonth(DateTime day)
        {
            if (WeekOfMonth <= 0 || WeekDays == WeekDays.EveryDay || WeekDays == 0)
                return day.Day == Math.Min(DayNumber, DateTime.DaysInMonth(day.Year, day.Month));
            if ((WeekDays & Flag(day.DayOfWeek)) == 0) return false;
            var nth = (day.Day - 1) / 7 + 1;
            return WeekOfMonth == 5 ? day.AddDays(7).Month != day.Month : nth == WeekOfMonth;
        }

        // occurrence starts worked out so far (index = position), for the settings they were worked out with
        string cacheKey;
        List<DateTime> cache;
        DateTime cacheNextDay;
        bool cacheComplete;

        /// <summary>Occurrence starts (with their indexes) from 'from' up to (not including) 'until', in order.</summary>
        internal IEnumerable<KeyValuePair<int, DateTime>> Occurrences(TimeSpan timeOfDay, DateTime from, DateTime until)
        {
            var key = ToXml() + "|" + timeOfDay.Ticks;
            if (key != cacheKey) { cacheKey = key; cache = new List<DateTime>(); cacheNextDay = Start.Date; cacheComplete = false; }
            Extend(timeOfDay, until);
            int lo = 0, hi = cache.Count;
            while (lo < hi) { int mid = (lo + hi) / 2; if (cache[mid] < from) lo = mid + 1; else hi = mid; }
            for (int i = lo; i < cache.Count && cache[i] < until; i++) yield return new KeyValuePair<int, DateTime>(i, cache[i]);
        }

        void Extend(TimeSpan timeOfDay, DateTime until)
        {
            var endDate = Range == RecurrenceRange.EndByDate ? End.Date : DateTime.MaxValue.Date.AddDays(-2);
            var first = Start.Date;
            while (!cacheComplete && cacheNextDay < until)
            {
                var day = cacheNextDay;
                if (day > endDate || (Range == RecurrenceRange.OccurrenceCount && cache.Count >= OccurrenceCount)) { cacheComplete = true; break; }
                cacheNextDay = day.AddDays(1);
                if (!Matches(day, Start)) continue;
                var s = day + timeOfDay;
                if (s < Start && day == first) continue;
                cache.Add(s);
            }
        }

    }

    /// <summary>Works out the occurrences of a recurring appointment in an interval.</summary>
    public partial class OccurrenceCalculator
    {
        readonly RecurrenceInfo info;
        OccurrenceCalculator(RecurrenceInfo info) { this.info = info; }
        public static OccurrenceCalculator CreateInstance(RecurrenceInfo info) { return new OccurrenceCalculator(info); }

        public AppointmentBaseCollection CalcOccurrences(TimeInterval interval, Appointment pattern)
        {
            var result = new AppointmentBaseCollection();
            if (info == null || pattern == null) return result;
            foreach (var kv in info.Occurrences(pattern.Start.TimeOfDay, interval.Start - pattern.Duration, interval.End))
            {
                var occ = new TimeInterval(kv.Value, pattern.Duration);
                if (occ.IntersectsWith(interval)) result.Add(pattern.CreateOccurrence(kv.Key, kv.Value));
            }
            return result;
        }
    }

    public partial class Reminder
    {
        public Reminder(Appointment appointment) { Appointment = appointment; TimeBeforeStart = TimeSpan.FromMinutes(15); }
        public Appointment Appointment { get; private set; }
        public TimeSpan TimeBeforeStart { get; set; }
        public DateTime AlertTime { get { return Appointment.Start - TimeBeforeStart; } }
        internal DateTime? SnoozedUntil;
        internal bool Dismissed;
        public void Dismiss() { Dismissed = true; }
        public void Snooze(TimeSpan span) { SnoozedUntil = DateTime.Now + span; }
    }

    public partial class ReminderCollection : List<Reminder>
    {
        readonly Appointment owner;
        public ReminderCollection(Appointment owner) { this.owner = owner; }
        internal static string ToXml(ReminderCollection list)
        {
            if (list.Count == 0) return string.Empty;
            var e = new XElement("Reminders", list.Select(r => new XElement("Reminder",
                new XAttribute("TimeBeforeStart", ((long)r.TimeBeforeStart.TotalMinutes).ToString(CultureInfo.InvariantCulture)))));
            return e.ToString(SaveOptions.DisableFormatting);
        }
        internal void FromXml(string xml)
        {
            Clear();
            if (string.IsNullOrWhiteSpace(xml)) return;
            try
            {
                foreach (var r in XElement.Parse(xml).Elements("Reminder"))
                {
                    long m; var s = (string)r.Attribute("TimeBeforeStart");
                    Add(new Reminder(owner) { TimeBeforeStart = long.TryParse(s, out m) ? TimeSpan.FromMinutes(m) : TimeSpan.FromMinutes(15) });
                }
            }
            catch (System.Xml.XmlException) { }
        }
    }
}
