// Stand-in for DevExpress.Schedule: working days, holidays and the Outlook holiday-file loader, written from the
// program's calls (AppointmentBookView, HolidayView).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using DevExpress.XtraScheduler;

namespace DevExpress.Schedule
{
    public abstract partial class WorkDay
    {
        public abstract bool IsWorkDay(DateTime date);
    }

    public partial class WeekDaysWorkDay : WorkDay
    {
        public WeekDaysWorkDay(WeekDays weekDays) { WeekDays = weekDays; }
        public WeekDays WeekDays { get; private set; }
        public override bool IsWorkDay(DateTime date) { return (WeekDays & (WeekDays)(1 << (int)date.DayOfWeek)) != 0; }
    }

    /// <summary>A day known by its date (a holiday or an exceptional working day).</summary>
    public abstract partial class KnownDateDay : WorkDay
    {
        protected KnownDateDay(DateTime date, string displayName) { Date = date.Date; DisplayName = displayName ?? string.Empty; }
        public DateTime Date { get; set; }
        public string DisplayName { get; set; }
    }

    public partial class Holiday : KnownDateDay
    {
        public Holiday(DateTime date, string displayName) : this(date, displayName, string.Empty) { }
        public Holiday(DateTime date, string displayName, string location) : base(date, displayName) { Location = location ?? string.Empty; }
        public string Location { get; set; }
        public override bool IsWorkDay(DateTime date) { return date.Date != Date; }
    }

    public partial class HolidayBaseCollection : List<Holiday> { }

    /// <summary>Reads an Outlook holiday file: "[Location] count" sections of "Name,yyyy/m/d" lines.</summary>
    public partial class OutlookHolidaysLoader
    {
        public HolidayBaseCollection FromFile(string fileName) { return FromFile(fileName, null); }

        public HolidayBaseCollection FromFile(string fileName, string[] locations)
        {
            var wanted = locations == null ? null : new HashSet<string>(locations.Select(l => l.Trim()).Where(l => l.Length > 0), StringComparer.OrdinalIgnoreCase);
            var result = new HolidayBaseCollection();
            string location = null;
            foreach (var raw in File.ReadAllLines(fileName, Encoding.Default))
            {
                var line = raw.Trim();
                if (line.Length == 0) continue;
                if (line.StartsWith("["))
                {
                    var close = line.IndexOf(']');
                    location = close > 0 ? line.Substring(1, close - 1).Trim() : line.Trim('[', ']');
                    continue;
                }
                if (location == null || (wanted != null && wanted.Count > 0 && !wanted.Contains(location))) continue;
                var comma = line.LastIndexOf(',');
                if (comma <= 0) continue;
                DateTime date;
                if (!DateTime.TryParseExact(line.Substring(comma + 1).Trim(), new[] { "yyyy/M/d", "yyyy/MM/dd", "yyyy-M-d" }, CultureInfo.InvariantCulture, DateTimeStyles.None, out date)) continue;
                result.Add(new Holiday(date, line.Substring(0, comma).Trim(), location));
            }
            return result;
        }
    }
}
