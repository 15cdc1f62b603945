// Stand-in for Microsoft Outlook's calendar folders as DevExpress's Outlook export reaches them
// (DevExpress.XtraScheduler.Outlook / .Exchange): each calendar folder path is one XML file under the
// local application data folder (OutlookStandIn) holding the exported appointments by entry id.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace DevExpress.XtraScheduler.Outlook
{
    public interface ISupportCalendarFolders
    {
        string CalendarFolderName { get; set; }
    }

    public static partial class OutlookExchangeHelper
    {
        internal const string DefaultCalendar = @"\\Personal Folders\Calendar";

        internal static string Folder
        {
            get
            {
                var f = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "OutlookStandIn");
                Directory.CreateDirectory(f);
                return f;
            }
        }

        internal static string FileOf(string calendarPath)
        {
            var name = new string((calendarPath ?? DefaultCalendar).Select(ch => char.IsLetterOrDigit(ch) ? ch : '_').ToArray());
            return Path.Combine(Folder, name + ".xml");
        }

        /// <summary>The calendar folders of the profile: the default calendar and every one written to.</summary>
        public static string[] GetOutlookCalendarPaths()
        {
            var paths = new List<string> { DefaultCalendar };
            foreach (var f in Directory.GetFiles(Folder, "*.xml"))
            {
                var p = (string)XDocument.Load(f).Root.Attribute("Path");
                if (p != null && !paths.Contains(p)) paths.Add(p);
            }
            return paths.ToArray();
        }
    }
}

namespace DevExpress.XtraScheduler.Exchange
{
    public enum SynchronizeOperation { Create, Replace, Delete }

    public partial class AppointmentSynchronizingEventArgs : CancelEventArgs
    {
        public AppointmentSynchronizingEventArgs(Appointment appointment, string outlookEntryId, SynchronizeOperation operation)
        { Appointment = appointment; OutlookEntryId = outlookEntryId; Operation = operation; }
        public Appointment Appointment { get; private set; }
        public string OutlookEntryId { get; private set; }
        public SynchronizeOperation Operation { get; set; }
    }

    public delegate void AppointmentSynchronizingEventHandler(object sender, AppointmentSynchronizingEventArgs e);

    /// <summary>Writes the storage's appointments into an Outlook calendar folder: a new entry for an appointment
    /// not exported before, a replaced entry for one that was.</summary>
    public partial class AppointmentExportSynchronizer : DevExpress.XtraScheduler.Outlook.ISupportCalendarFolders
    {
        readonly SchedulerStorage _storage;
        internal AppointmentExportSynchronizer(SchedulerStorage storage) { _storage = storage; }

        public string CalendarFolderName { get; set; }
        public event AppointmentSynchronizingEventHandler AppointmentSynchronizing;

        public void Synchronize()
        {
            var path = string.IsNullOrEmpty(CalendarFolderName) ? DevExpress.XtraScheduler.Outlook.OutlookExchangeHelper.DefaultCalendar : CalendarFolderName;
            var file = DevExpress.XtraScheduler.Outlook.OutlookExchangeHelper.FileOf(path);
            var doc = File.Exists(file) ? XDocument.Load(file) : new XDocument(new XElement("Calendar", new XAttribute("Path", path)));
            foreach (Appointment apt in _storage.Appointments)
            {
                var key = Convert.ToString(apt.Id, CultureInfo.InvariantCulture) ?? "";
                var entry = doc.Root.Elements("Appointment").FirstOrDefault(e => (string)e.Attribute("AppointmentId") == key && key != "");
                var args = new AppointmentSynchronizingEventArgs(apt, entry == null ? null : (string)entry.Attribute("EntryId"),
                    entry == null ? SynchronizeOperation.Create : SynchronizeOperation.Replace);
                // Only Cancel is read back after the handler runs, so a handler that changes
                // Operation (to Delete, for example) still gets the entry created or replaced. In
                // DevExpress, setting Operation in this event changes what the synchronizer does
                // with the appointment.
                AppointmentSynchronizing?.Invoke(this, args);
                if (args.Cancel) continue;
                var entryId = entry == null ? Guid.NewGuid().ToString("N") : (string)entry.Attribute("EntryId");
                entry?.Remove();
                doc.Root.Add(new XElement("Appointment",
                    new XAttribute("EntryId", entryId),
                    new XAttribute("AppointmentId", key),
                    new XAttribute("Start", apt.Start.ToString("s", CultureInfo.InvariantCulture)),
                    new XAttribute("End", apt.End.ToString("s", CultureInfo.InvariantCulture)),
                    new XAttribute("Subject", apt.Subject ?? ""),
                    new XAttribute("Location", apt.Location ?? ""),
                    new XAttribute("Body", apt.Description ?? "")));
            }
            doc.Save(file);
        }
    }
}
