// Stand-in for DevExpress.XtraScheduler.Printing: print styles and their collection (saved to / read from XML), and a
// plain print preview that lists the appointments of the style's range per day and resource.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;

namespace DevExpress.XtraScheduler.Printing
{
    public enum SchedulerPrintStyleKind { Default, Daily, Weekly, Monthly, TriFold, CalendarDetails, Memo, Custom }

    public abstract partial class SchedulerPrintStyle
    {
        protected SchedulerPrintStyle(SchedulerPrintStyleKind kind, string displayName)
        {
            Kind = kind; DisplayName = displayName; UseDefaultRange = true; CalendarHeaderVisible = true;
            StartRangeDate = DateTime.Today; EndRangeDate = DateTime.Today;
        }
        public SchedulerPrintStyleKind Kind { get; private set; }
        public string DisplayName { get; set; }
        public bool UseDefaultRange { get; set; }
        public DateTime StartRangeDate { get; set; }
        public DateTime EndRangeDate { get; set; }
        public bool CalendarHeaderVisible { get; set; }
        public bool UseActiveViewGroupType { get; set; } = true;
        public SchedulerGroupType GroupType { get; set; } = SchedulerGroupType.Resource;
        /// <summary>The resources to print (Nothing: those the view shows).</summary>
        public List<Resource> PrintResources { get; set; }

        internal virtual XElement ToXml()
        {
            return new XElement("PrintStyle", new XAttribute("Kind", Kind), new XAttribute("DisplayName", DisplayName ?? string.Empty),
                new XAttribute("CalendarHeaderVisible", CalendarHeaderVisible), new XAttribute("UseActiveViewGroupType", UseActiveViewGroupType),
                new XAttribute("GroupType", GroupType));
        }
        internal virtual void FromXml(XElement e)
        {
            DisplayName = (string)e.Attribute("DisplayName") ?? DisplayName;
            bool b; SchedulerGroupType g;
            if (bool.TryParse((string)e.Attribute("CalendarHeaderVisible"), out b)) CalendarHeaderVisible = b;
            if (bool.TryParse((string)e.Attribute("UseActiveViewGroupType"), out b)) UseActiveViewGroupType = b;
            if (Enum.TryParse((string)e.Attribute("GroupType"), out g)) GroupType = g;
        }
        public override string ToString() { return DisplayName; }
    }

    public partial class DailyPrintStyle : SchedulerPrintStyle
    {
        public DailyPrintStyle() : base(SchedulerPrintStyleKind.Daily, "Daily Style") { PrintTime = new TimeOfDayInterval(TimeSpan.FromHours(7), TimeSpan.FromHours(19)); }
        public TimeOfDayInterval PrintTime { get; set; }
        public bool UseActiveViewTimeScale { get; set; }
    }
    public partial class WeeklyPrintStyle : SchedulerPrintStyle { public WeeklyPrintStyle() : base(SchedulerPrintStyleKind.Weekly, "Weekly Style") { } }
    public partial class MonthlyPrintStyle : SchedulerPrintStyle { public MonthlyPrintStyle() : base(SchedulerPrintStyleKind.Monthly, "Monthly Style") { } }
    public partial class TriFoldPrintStyle : SchedulerPrintStyle { public TriFoldPrintStyle() : base(SchedulerPrintStyleKind.TriFold, "Tri-fold Style") { } }
    public partial class CalendarDetailsPrintStyle : SchedulerPrintStyle { public CalendarDetailsPrintStyle() : base(SchedulerPrintStyleKind.CalendarDetails, "Calendar Details Style") { } }
    public partial class MemoPrintStyle : SchedulerPrintStyle { public MemoPrintStyle() : base(SchedulerPrintStyleKind.Memo, "Memo Style") { } }

    public partial class SchedulerPrintStyleCollection : List<SchedulerPrintStyle>
    {
        /// <summary>The style of a kind (a default one is added if none is there).</summary>
        public SchedulerPrintStyle this[SchedulerPrintStyleKind kind]
        {
            get
            {
                var s = this.FirstOrDefault(p => p.Kind == kind);
                if (s != null) return s;
                switch (kind)
                {
                    case SchedulerPrintStyleKind.Weekly: s = new WeeklyPrintStyle(); break;
                    case SchedulerPrintStyleKind.Monthly: s = new MonthlyPrintStyle(); break;
                    case SchedulerPrintStyleKind.TriFold: s = new TriFoldPrintStyle(); break;
                    case SchedulerPrintStyleKind.CalendarDetails: s = new CalendarDetailsPrintStyle(); break;
                    case SchedulerPrintStyleKind.Memo: s = new MemoPrintStyle(); break;
                    default: s = new DailyPrintStyle(); break;
                }
                Add(s);
                return s;
            }
        }

        public void ToXml(string fileName, string applicationName)
        {
            new XElement("PrintStyles", new XAttribute("Application", applicationName ?? string.Empty), this.Select(s => s.ToXml())).Save(fileName);
        }

        public void FromXml(string fileName, string applicationName)
        {
            var root = XElement.Load(fileName);
            if (applicationName != null && (string)root.Attribute("Application") != applicationName)
                throw new InvalidOperationException("The print options file belongs to another application.");
            foreach (var e in root.Elements("PrintStyle"))
            {
                SchedulerPrintStyleKind kind;
                if (Enum.TryParse((string)e.Attribute("Kind"), out kind)) this[kind].FromXml(e);
            }
        }
    }

    /// <summary>Prints the appointments of a style's range (or the visible days) as a plain list.</summary>
    static class SchedulerPrinter
    {
        /// <summary>
        /// The stub prints every style the same way: one line per day, then the resource caption
        /// and the time and subject of each appointment. DevExpress print styles draw calendar
        /// layouts (day, week and month views and the like) and show them in their own print
        /// preview, not in a Windows Forms PrintPreviewDialog.
        /// </summary>
        static PrintDocument Document(SchedulerControl control, SchedulerPrintStyle style)
        {
            var lines = new List<string>();
            IEnumerable<DateTime> days;
            if (style == null || style.UseDefaultRange) days = control.ActiveView.GetVisibleIntervals().Select(i => i.Start.Date);
            else
            {
                var list = new List<DateTime>();
                for (var d = style.StartRangeDate.Date; d <= style.EndRangeDate.Date; d = d.AddDays(1)) list.Add(d);
                days = list;
            }
            var groupType = style == null || style.UseActiveViewGroupType ? control.GroupType : style.GroupType;
            var resources = groupType == SchedulerGroupType.None ? new ResourceBaseCollection()
                : style != null && style.PrintResources != null ? new ResourceBaseCollection(style.PrintResources) : control.ActiveView.GetFilteredResources();
            if (resources.Count == 0) resources.Add(ResourceEmpty.Resource);
            foreach (var d in days)
            {
                lines.Add(d.ToLongDateString());
                foreach (var r in resources)
                {
                    var apts = control.AppointmentsFor(new TimeInterval(d, TimeSpan.FromDays(1)), r);
                    if (apts.Count == 0) continue;
                    if (!(r.Id is EmptyResourceId)) lines.Add("  " + r.Caption);
                    foreach (var a in apts) lines.Add(string.Format("    {0:HH:mm}-{1:HH:mm}  {2}", a.Start, a.End, a.Subject));
                }
            }
            var doc = new PrintDocument { DocumentName = style == null ? "Schedule" : style.DisplayName };
            int next = 0;
            doc.BeginPrint += (s, e) => next = 0;
            doc.PrintPage += (s, e) =>
            {
                using (var font = new Font(FontFamily.GenericSansSerif, 9))
                {
                    float y = e.MarginBounds.Top;
                    while (next < lines.Count && y + font.Height < e.MarginBounds.Bottom)
                    {
                        e.Graphics.DrawString(lines[next++], font, Brushes.Black, e.MarginBounds.Left, y);
                        y += font.Height;
                    }
                }
                e.HasMorePages = next < lines.Count;
            };
            return doc;
        }

        public static void Preview(SchedulerControl control, SchedulerPrintStyle style)
        {
            using (var dlg = new PrintPreviewDialog { Document = Document(control, style) }) dlg.ShowDialog(control.FindForm());
        }

        public static void Print(SchedulerControl control, SchedulerPrintStyle style)
        {
            using (var dlg = new PrintDialog { Document = Document(control, style) }) if (dlg.ShowDialog(control.FindForm()) == DialogResult.OK) dlg.Document.Print();
        }
    }
}
