// Plain iCalendar (RFC 5545 VEVENT) reading and writing for the Open/Save schedule commands of the stand-in.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace DevExpress.XtraScheduler.UI
{
    static class ICalendar
    {
        const string Format = "yyyyMMdd'T'HHmmss";
        static string Escape(string s) { return (s ?? string.Empty).Replace("\\", "\\\\").Replace(";", "\\;").Replace(",", "\\,").Replace("\r\n", "\\n").Replace("\n", "\\n"); }
        static string Unescape(string s) { return s.Replace("\\n", "\n").Replace("\\N", "\n").Replace("\\,", ",").Replace("\\;", ";").Replace("\\\\", "\\"); }

        internal static string Write(IEnumerable<Appointment> appointments)
        {
            var sb = new StringBuilder();
            sb.Append("BEGIN:VCALENDAR\r\nVERSION:2.0\r\nPRODID:-//scheduler stand-in//EN\r\n");
            // Only appointments that are not exceptions are written, each as a plain VEVENT with a
            // new UID and no RRULE or EXDATE, so a recurring series comes out as one event at its
            // pattern's own start and end, unlike the DevExpress iCalendar exporter, which writes
            // recurrence rules.
            foreach (var a in appointments.Where(x => !x.IsException))
            {
                sb.Append("BEGIN:VEVENT\r\n");
                sb.AppendFormat("UID:{0}\r\n", Guid.NewGuid());
                sb.AppendFormat("DTSTART:{0}\r\n", a.Start.ToString(Format, CultureInfo.InvariantCulture));
                sb.AppendFormat("DTEND:{0}\r\n", a.End.ToString(Format, CultureInfo.InvariantCulture));
                sb.AppendFormat("SUMMARY:{0}\r\n", Escape(a.Subject));
                if (!string.IsNullOrEmpty(a.Description)) sb.AppendFormat("DESCRIPTION:{0}\r\n", Escape(a.Description));
                if (!string.IsNullOrEmpty(a.Location)) sb.AppendFormat("LOCATION:{0}\r\n", Escape(a.Location));
                sb.Append("END:VEVENT\r\n");
            }
            sb.Append("END:VCALENDAR\r\n");
            return sb.ToString();
        }

        internal static List<Appointment> Read(SchedulerStorage storage, string text)
        {
            var result = new List<Appointment>();
            var lines = text.Replace("\r\n ", "").Replace("\n ", "").Split(new[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries);
            Dictionary<string, string> ev = null;
            foreach (var line in lines)
            {
                if (line == "BEGIN:VEVENT") { ev = new Dictionary<string, string>(); continue; }
                if (line == "END:VEVENT" && ev != null)
                {
                    DateTime s, e;
                    string v;
                    if (ev.TryGetValue("DTSTART", out v) && DateTime.TryParseExact(v.TrimEnd('Z'), new[] { Format, "yyyyMMdd" }, CultureInfo.InvariantCulture, DateTimeStyles.None, out s))
                    {
                        if (!ev.TryGetValue("DTEND", out v) || !DateTime.TryParseExact(v.TrimEnd('Z'), new[] { Format, "yyyyMMdd" }, CultureInfo.InvariantCulture, DateTimeStyles.None, out e)) e = s;
                        var a = storage.CreateAppointment(AppointmentType.Normal, s, e);
                        if (ev.TryGetValue("SUMMARY", out v)) a.Subject = Unescape(v);
                        if (ev.TryGetValue("DESCRIPTION", out v)) a.Description = Unescape(v);
                        if (ev.TryGetValue("LOCATION", out v)) a.Location = Unescape(v);
                        result.Add(a);
                    }
                    ev = null;
                    continue;
                }
                if (ev == null) continue;
                var colon = line.IndexOf(':');
                if (colon <= 0) continue;
                var name = line.Substring(0, colon).Split(';')[0].ToUpperInvariant();
                ev[name] = line.Substring(colon + 1);
            }
            return result;
        }
    }
}
