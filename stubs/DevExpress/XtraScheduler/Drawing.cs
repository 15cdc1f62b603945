// Stand-in for DevExpress.XtraScheduler.Drawing: the view-info objects the scheduler's events hand out (cells, headers,
// appointments, hit information, images). Appearance members are plain property bags.
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraScheduler.Drawing
{
    public partial class SchedulerHitInfo
    {
        public SchedulerHitInfo(SchedulerHitTest hitTest, object viewInfo, TimeInterval interval, Resource resource)
        {
            HitTest = hitTest; ViewInfo = viewInfo; Interval = interval; Resource = resource ?? ResourceEmpty.Resource;
        }
        public SchedulerHitTest HitTest { get; private set; }
        public object ViewInfo { get; private set; }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public Appointment Appointment { get { var a = ViewInfo as AppointmentViewInfo; return a == null ? null : a.Appointment; } }
        public static SchedulerHitInfo None { get { return new SchedulerHitInfo(SchedulerHitTest.None, null, null, null); } }
    }

    public partial class SchedulerViewCellBase
    {
        public SchedulerViewCellBase(TimeInterval interval, Resource resource, Rectangle bounds)
        {
            Interval = interval; Resource = resource; Bounds = bounds; Appearance = new AppearanceObject();
        }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public Rectangle Bounds { get; internal set; }
        /// <summary>
        /// ContentBounds is the same rectangle as Bounds in this stub, whereas in DevExpress it is
        /// the cell's inner area without its borders.
        /// </summary>
        public Rectangle ContentBounds { get { return Bounds; } }
        public AppearanceObject Appearance { get; private set; }
        public bool Selected { get; internal set; }
    }

    public partial class TimeCell : SchedulerViewCellBase
    {
        public TimeCell(TimeInterval interval, Resource resource, Rectangle bounds, bool isWorkTime) : base(interval, resource, bounds) { IsWorkTime = isWorkTime; }
        public bool IsWorkTime { get; private set; }
    }

    public partial class AllDayAreaCell : SchedulerViewCellBase
    {
        public AllDayAreaCell(TimeInterval interval, Resource resource, Rectangle bounds) : base(interval, resource, bounds) { }
    }

    public partial class SchedulerHeader : SchedulerViewCellBase
    {
        public SchedulerHeader(TimeInterval interval, Resource resource, Rectangle bounds, string caption) : base(interval, resource, bounds) { Caption = caption; }
        public string Caption { get; set; }
    }

    public partial class AppointmentViewInfo
    {
        public AppointmentViewInfo(Appointment appointment, Resource resource, Rectangle bounds)
        {
            Appointment = appointment; Resource = resource; Bounds = bounds; Appearance = new AppearanceObject();
            DisplayText = appointment.Subject; Description = appointment.Description;
        }
        public Appointment Appointment { get; private set; }
        public Resource Resource { get; private set; }
        public Rectangle Bounds { get; internal set; }
        public AppearanceObject Appearance { get; private set; }
        public string DisplayText { get; set; }
        public string Description { get; set; }
        public TimeInterval Interval { get { return Appointment.Interval; } }
        public AppointmentImageInfoCollection ImageInfoList { get; } = new AppointmentImageInfoCollection();
    }

    public partial class AppointmentImageInfo
    {
        public int ImageIndex { get; set; } = -1;
        public Image Image { get; set; }
        public AppointmentImageType ImageType { get; set; } = AppointmentImageType.Custom;
        public bool Visible { get; set; } = true;
    }

    public partial class AppointmentImageInfoCollection : List<AppointmentImageInfo>
    {
        /// <summary>Adds one of the scheduler's own markers (recurrence, exception, reminder).</summary>
        public void AddStandard(AppointmentImageType type) { Add(new AppointmentImageInfo { ImageType = type }); }
        /// <summary>Where ImageIndex values point: an ImageList or an image collection.</summary>
        public object Images { get; set; }
        /// <summary>The picture of an item (its Image, else its ImageIndex in Images).</summary>
        internal System.Drawing.Image ImageOf(AppointmentImageInfo info)
        {
            if (info.Image != null) return info.Image;
            if (info.ImageIndex < 0) return null;
            var list = Images as System.Windows.Forms.ImageList;
            if (list != null) return info.ImageIndex < list.Images.Count ? list.Images[info.ImageIndex] : null;
            var collection = Images as DevExpress.Utils.ImageCollection;
            if (collection != null) return info.ImageIndex < collection.Images.Count ? collection.Images[info.ImageIndex] : null;
            return null;
        }
    }

    /// <summary>What a view has laid out: cells, headers and appointments, and the hit test over them.</summary>
    public partial class SchedulerViewInfoBase
    {
        readonly SchedulerViewBase view;
        internal SchedulerViewInfoBase(SchedulerViewBase view) { this.view = view; }
        internal readonly List<SchedulerHeader> Headers = new List<SchedulerHeader>();
        internal readonly List<TimeCell> Cells = new List<TimeCell>();
        internal readonly List<AllDayAreaCell> AllDayCells = new List<AllDayAreaCell>();
        internal readonly List<AppointmentViewInfo> AppointmentInfos = new List<AppointmentViewInfo>();
        public SchedulerViewCellCollection VisibleRows { get; } = new SchedulerViewCellCollection();

        /// <summary>What lies at a point of the control; with select True the cell or appointment under it becomes the selection.</summary>
        public SchedulerHitInfo CalcHitInfo(Point pt, bool select)
        {
            SchedulerHitInfo hit = null;
            for (int i = AppointmentInfos.Count - 1; i >= 0 && hit == null; i--)
            {
                var a = AppointmentInfos[i];
                if (!a.Bounds.Contains(pt)) continue;
                var code = pt.Y >= a.Bounds.Bottom - 4 ? SchedulerHitTest.AppointmentResizingBottomEdge
                    : pt.Y <= a.Bounds.Top + 2 ? SchedulerHitTest.AppointmentResizingTopEdge
                    : pt.X <= a.Bounds.Left + 4 ? SchedulerHitTest.AppointmentMoveEdge : SchedulerHitTest.AppointmentContent;
                hit = new SchedulerHitInfo(code, a, a.Interval, a.Resource);
            }
            if (hit == null)
                foreach (var c in Cells) if (c.Bounds.Contains(pt)) { hit = new SchedulerHitInfo(SchedulerHitTest.Cell, c, c.Interval, c.Resource); break; }
            if (hit == null)
                foreach (var c in AllDayCells) if (c.Bounds.Contains(pt)) { hit = new SchedulerHitInfo(SchedulerHitTest.AllDayArea, c, c.Interval, c.Resource); break; }
            if (hit == null)
                foreach (var h in Headers) if (h.Bounds.Contains(pt))
                    {
                        hit = new SchedulerHitInfo(h.Resource == null || h.Resource.Id is EmptyResourceId ? SchedulerHitTest.DayHeader : SchedulerHitTest.ResourceHeader, h, h.Interval, h.Resource);
                        break;
                    }
            // Points over the time ruler, or anything else that is not an appointment, cell or
            // header, give None in this stub, whereas the DevExpress hit test reports TimeRuler
            // and other codes for them.
            if (hit == null) return SchedulerHitInfo.None;
            if (select) view.Control.SelectFromHit(hit);
            return hit;
        }
    }

    public partial class SchedulerViewCellCollection : List<SchedulerViewCellBase> { }
}
