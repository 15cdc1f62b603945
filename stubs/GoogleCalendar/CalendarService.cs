// Stand-in for Google's Calendar service (OAuth consent, token exchange, calendars and their
// events), a web service that can't be had here. Its data is the folder GoogleCalendar/ in the
// user's application-data folder:
//   codes.txt           code|login       access codes that the consent page handed out (used once)
//   tokens.txt          token|login      access tokens given for codes
//   <login>/<calendar id>.xml            the events of one of the login's calendars
// A login's own calendar (id = the login, or "primary") always exists; another calendar exists
// when its file does. Event ids follow the service's rule: 5 to 1024 characters of a-v and 0-9.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace GoogleCalendar
{
    /// <summary>The service refused a call (the text is the service's error code).</summary>
    public class CalendarException : Exception
    {
        public CalendarException(string message) : base(message) { }
    }

    public class CalendarEvent
    {
        public string Id { get; set; }
        public string Summary { get; set; }
        public string Description { get; set; }
        public string Location { get; set; }
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public DateTime Updated { get; set; }
    }

    internal static class Store
    {
        internal static string Folder => Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "GoogleCalendar");

        internal static string Lookup(string file, string key)
        {
            var path = Path.Combine(Folder, file);
            if (!File.Exists(path)) return null;
            return File.ReadAllLines(path).Select(l => l.Split('|')).Where(f => f.Length == 2 && f[0] == key).Select(f => f[1]).LastOrDefault();
        }

        internal static void Add(string file, string key, string value)
        {
            Directory.CreateDirectory(Folder);
            File.AppendAllText(Path.Combine(Folder, file), key + "|" + value + Environment.NewLine);
        }

        internal static void Remove(string file, string key)
        {
            var path = Path.Combine(Folder, file);
            if (File.Exists(path)) File.WriteAllLines(path, File.ReadAllLines(path).Where(l => !l.StartsWith(key + "|")));
        }
    }

    public static class OAuth
    {
        /// <summary>
        /// The consent page for a login: it hands out a new access code, shown on the page that the
        /// returned address names (the page the user copies the code from).
        /// </summary>
        public static string ConsentPageUrl(string clientId, string redirectUri, string login)
        {
            if (string.IsNullOrEmpty(clientId)) throw new CalendarException("invalid_client");
            if (string.IsNullOrEmpty(login)) throw new CalendarException("invalid_request: no login");
            var code = IssueCode(login);
            var page = Path.Combine(Store.Folder, "consent.html");
            File.WriteAllText(page, "<html><body><p>Calendar access granted to " + System.Net.WebUtility.HtmlEncode(login) +
                ".</p><p>Copy this code into the program:</p><h2>" + code + "</h2></body></html>");
            return new Uri(page).AbsoluteUri;
        }

        /// <summary>The consent itself: a new single-use access code for the login.</summary>
        public static string IssueCode(string login)
        {
            var code = "4/" + Guid.NewGuid().ToString("N");
            Store.Add("codes.txt", code, login);
            return code;
        }

        /// <summary>An access token for a code that the consent page handed out; a code serves once.</summary>
        public static string ExchangeCode(string clientId, string clientSecret, string code)
        {
            if (string.IsNullOrEmpty(clientId) || string.IsNullOrEmpty(clientSecret)) throw new CalendarException("invalid_client");
            var login = string.IsNullOrEmpty(code) ? null : Store.Lookup("codes.txt", code);
            if (login == null) throw new CalendarException("invalid_grant");
            Store.Remove("codes.txt", code);
            var token = "ya29." + Guid.NewGuid().ToString("N");
            Store.Add("tokens.txt", token, login);
            return token;
        }
    }

    public class CalendarService
    {
        private static readonly Regex EventId = new Regex("^[a-v0-9]{5,1024}$");

        public CalendarService(string accessToken)
        {
            Login = string.IsNullOrEmpty(accessToken) ? null : Store.Lookup("tokens.txt", accessToken);
            if (Login == null) throw new CalendarException("invalid_token");
        }

        /// <summary>The login the token was given to.</summary>
        public string Login { get; }

        public bool CalendarExists(string calendarId) => File.Exists(CalendarFile(calendarId)) || IsOwn(calendarId);

        public List<CalendarEvent> List(string calendarId) => Load(calendarId).Values.OrderBy(e => e.Start).ToList();

        /// <summary>The event, or null when the calendar has none of that id.</summary>
        public CalendarEvent Get(string calendarId, string eventId)
        {
            Load(calendarId).TryGetValue(eventId ?? "", out var ev);
            return ev;
        }

        public CalendarEvent Insert(string calendarId, CalendarEvent ev)
        {
            var events = Load(calendarId);
            if (string.IsNullOrEmpty(ev.Id)) ev.Id = Guid.NewGuid().ToString("N");
            if (!EventId.IsMatch(ev.Id)) throw new CalendarException("invalid event id: " + ev.Id);
            if (events.ContainsKey(ev.Id)) throw new CalendarException("duplicate: the requested identifier already exists");
            return Put(calendarId, events, ev);
        }

        public CalendarEvent Update(string calendarId, CalendarEvent ev)
        {
            var events = Load(calendarId);
            if (ev.Id == null || !events.ContainsKey(ev.Id)) throw new CalendarException("notFound");
            return Put(calendarId, events, ev);
        }

        public void Delete(string calendarId, string eventId)
        {
            var events = Load(calendarId);
            if (eventId == null || !events.Remove(eventId)) throw new CalendarException("notFound");
            Save(calendarId, events);
        }

        private CalendarEvent Put(string calendarId, Dictionary<string, CalendarEvent> events, CalendarEvent ev)
        {
            if (ev.End < ev.Start) throw new CalendarException("timeRangeEmpty: the end is before the start");
            ev.Updated = DateTime.UtcNow;
            events[ev.Id] = ev;
            Save(calendarId, events);
            return ev;
        }

        private bool IsOwn(string calendarId) => calendarId == "primary" || string.Equals(calendarId, Login, StringComparison.OrdinalIgnoreCase);

        private string CalendarFile(string calendarId)
        {
            if (string.IsNullOrEmpty(calendarId)) throw new CalendarException("notFound: no calendar id");
            var id = IsOwn(calendarId) ? Login : calendarId;
            foreach (var c in Path.GetInvalidFileNameChars()) id = id.Replace(c, '_');
            return Path.Combine(Store.Folder, Login.Replace(Path.DirectorySeparatorChar, '_'), id + ".xml");
        }

        private Dictionary<string, CalendarEvent> Load(string calendarId)
        {
            if (!CalendarExists(calendarId)) throw new CalendarException("notFound: calendar " + calendarId);
            var file = CalendarFile(calendarId);
            var events = new Dictionary<string, CalendarEvent>();
            if (!File.Exists(file)) return events;
            foreach (var e in XDocument.Load(file).Root.Elements("event"))
            {
                var ev = new CalendarEvent
                {
                    Id = (string)e.Attribute("id"), Summary = (string)e.Element("summary"), Description = (string)e.Element("description"),
                    Location = (string)e.Element("location"),
                    Start = DateTime.Parse((string)e.Element("start"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind),
                    End = DateTime.Parse((string)e.Element("end"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind),
                    Updated = DateTime.Parse((string)e.Element("updated"), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
                };
                events[ev.Id] = ev;
            }
            return events;
        }

        private void Save(string calendarId, Dictionary<string, CalendarEvent> events)
        {
            var file = CalendarFile(calendarId);
            Directory.CreateDirectory(Path.GetDirectoryName(file));
            new XDocument(new XElement("calendar", new XAttribute("id", calendarId),
                events.Values.Select(ev => new XElement("event", new XAttribute("id", ev.Id),
                    new XElement("summary", ev.Summary ?? ""), new XElement("description", ev.Description ?? ""),
                    new XElement("location", ev.Location ?? ""),
                    new XElement("start", ev.Start.ToString("o")), new XElement("end", ev.End.ToString("o")),
                    new XElement("updated", ev.Updated.ToString("o")))))).Save(file);
        }
    }
}
