// Stand-in for DevExpress.XtraCharts (DevExpress Charts): a chart control that keeps its series and points
// (set directly or taken from a data source by argument and value members) and draws them plainly —
// lines/points on XY axes with constant lines, or pie slices — and exports that drawing as an image.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, Point, Line, Pie, Area, Spline, StepLine, Doughnut }
    public enum ScaleType { Auto, Qualitative, Numerical, DateTime }
    public enum DashStyle { Empty, Solid, Dash, Dot, DashDot, DashDotDot }
    public enum ConstantLineTitleAlignment { Near, Far }
    public enum ElementSelectionMode { None, Single, Multiple, Extended }
    public enum SeriesSelectionMode { Series, Point, Argument }
    public enum PieSeriesLabelPosition { Inside, Outside, TwoColumns, Radial, Tangent }
    public enum ResolveOverlappingMode { None, Default, HideOverlapped, JustifyAroundPoint, JustifyAllAroundPoint }

    public partial class SeriesPoint
    {
        public SeriesPoint() { }
        public SeriesPoint(object argument, params object[] values) { Argument = argument; Values = values ?? new object[0]; }
        public SeriesPoint(object argument, params double[] values) : this(argument, values.Cast<object>().ToArray()) { }
        public object Argument { get; set; }
        public object[] Values { get; set; } = new object[0];
        public object Tag { get; set; }
        public Color Color { get; set; }
        internal double Value { get { return Values.Length == 0 || Values[0] == null || Values[0] is DBNull ? 0 : Convert.ToDouble(Values[0]); } }
    }

    public partial class SeriesPointCollection : List<SeriesPoint>
    {
        public void AddRange(SeriesPoint[] points) { base.AddRange(points); }
        public void AddPoint(object argument, double value) { Add(new SeriesPoint(argument, value)); }
    }

    public partial class LineStyle { public DashStyle DashStyle { get; set; } = DashStyle.Solid; public int Thickness { get; set; } = 1; }

    public partial class ChartTitle : ISupportInitialize
    {
        public string Text { get; set; } = string.Empty;
        public Font Font { get; set; } = new Font("Tahoma", 12f);
        public Color TextColor { get; set; } = Color.Black;
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
        public StringAlignment Alignment { get; set; } = StringAlignment.Center;
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class ChartTitleCollection : List<ChartTitle>
    {
        public void AddRange(ChartTitle[] titles) { base.AddRange(titles); }
    }

    public partial class ConstantLineTitle
    {
        public string Text { get; set; } = string.Empty;
        public ConstantLineTitleAlignment Alignment { get; set; }
        public Color TextColor { get; set; } = Color.Black;
        public bool Visible { get; set; } = true;
        public Font Font { get; set; }
        public bool ShowBelowLine { get; set; }
        public DefaultBoolean EnableAntialiasing { get; set; } = DefaultBoolean.Default;
    }

    public partial class ConstantLine
    {
        public ConstantLine() { }
        public ConstantLine(string name) { Name = name; }
        public ConstantLine(string name, object axisValue) { Name = name; AxisValue = axisValue; }
        public string Name { get; set; }
        public object AxisValue { get; set; }
        public Color Color { get; set; } = Color.Red;
        public LineStyle LineStyle { get; } = new LineStyle();
        public ConstantLineTitle Title { get; } = new ConstantLineTitle();
        public bool ShowInLegend { get; set; }
        public bool ShowBehind { get; set; }
        public bool Visible { get; set; } = true;
    }

    public partial class ConstantLineCollection : List<ConstantLine>
    {
        public void AddRange(ConstantLine[] lines) { base.AddRange(lines); }
    }

    public partial class AxisLabel { public int Angle { get; set; } public DefaultBoolean EnableAntialiasing { get; set; } = DefaultBoolean.Default; public string TextPattern { get; set; } public Font Font { get; set; } public bool Visible { get; set; } = true; }
    public partial class GridLines { public bool Visible { get; set; } = true; public Color Color { get; set; } = Color.Gainsboro; }
    public partial class Tickmarks { public bool Visible { get; set; } = true; public bool MinorVisible { get; set; } }
    public partial class AxisRange
    {
        public bool AutoSideMargins { get; set; } = true;
        public object MinValue { get; set; }
        public object MaxValue { get; set; }
        public void SetMinMaxValues(object min, object max) { MinValue = min; MaxValue = max; }
        public bool Auto { get; set; } = true;
    }
    public partial class AxisTitle { public string Text { get; set; } = string.Empty; public DefaultBoolean Visibility { get; set; } }

    public partial class Axis
    {
        public AxisLabel Label { get; } = new AxisLabel();
        public GridLines GridLines { get; } = new GridLines();
        public Tickmarks Tickmarks { get; } = new Tickmarks();
        public AxisRange WholeRange { get; } = new AxisRange();
        public AxisRange VisualRange { get; } = new AxisRange();
        public ConstantLineCollection ConstantLines { get; } = new ConstantLineCollection();
        public AxisTitle Title { get; } = new AxisTitle();
        public bool Visible { get; set; } = true;
        public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default;
        public string VisibleInPanesSerializable { get; set; }
    }
    public partial class AxisX : Axis { }
    public partial class AxisY : Axis { }

    public abstract partial class Diagram : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class XYDiagram : Diagram
    {
        public AxisX AxisX { get; } = new AxisX();
        public AxisY AxisY { get; } = new AxisY();
        public bool Rotated { get; set; }
        public bool EnableAxisXScrolling { get; set; }
        public bool EnableAxisXZooming { get; set; }
    }

    public partial class SimpleDiagram : Diagram
    {
        public int Dimension { get; set; } = 3;
        public bool EqualPieSize { get; set; } = true;
    }

    public abstract partial class SeriesLabelBase : ISupportInitialize
    {
        public string TextPattern { get; set; }
        public ResolveOverlappingMode ResolveOverlappingMode { get; set; }
        public Color TextColor { get; set; } = Color.Black;
        public Font Font { get; set; }
        public bool Visible { get; set; }
        public DefaultBoolean LineVisibility { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean EnableAntialiasing { get; set; } = DefaultBoolean.Default;
        public void BeginInit() { }
        public void EndInit() { }
    }
    public partial class PointSeriesLabel : SeriesLabelBase { public int Angle { get; set; } }
    public partial class PieSeriesLabel : SeriesLabelBase { public PieSeriesLabelPosition Position { get; set; } }

    public partial class MarkerOptions { public Color Color { get; set; } public Color BorderColor { get; set; } public int Size { get; set; } = 8; public bool BorderVisible { get; set; } = true; }
    public partial class TopNOptions { public bool Enabled { get; set; } public int Count { get; set; } = 5; public bool ShowOthers { get; set; } = true; }

    public abstract partial class SeriesViewBase : ISupportInitialize
    {
        public Color Color { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
        internal abstract ViewType Kind { get; }
    }

    public partial class PointSeriesView : SeriesViewBase
    {
        internal override ViewType Kind { get { return ViewType.Point; } }
        public MarkerOptions PointMarkerOptions { get; } = new MarkerOptions();
    }

    public partial class LineSeriesView : PointSeriesView
    {
        internal override ViewType Kind { get { return ViewType.Line; } }
        public DefaultBoolean MarkerVisibility { get; set; } = DefaultBoolean.Default;
        public MarkerOptions LineMarkerOptions { get; } = new MarkerOptions();
        public LineStyle LineStyle { get; } = new LineStyle();
    }

    public partial class SideBySideBarSeriesView : SeriesViewBase { internal override ViewType Kind { get { return ViewType.Bar; } } }

    public partial class PieSeriesView : SeriesViewBase
    {
        internal override ViewType Kind { get { return ViewType.Pie; } }
        public List<SeriesPoint> ExplodedPoints { get; } = new List<SeriesPoint>();
        public int ExplodedDistancePercentage { get; set; }
        public int RuntimeExploding { get; set; }
    }

    public partial class Series : ISupportInitialize
    {
        SeriesViewBase _view = new LineSeriesView();
        public Series() { }
        public Series(string name, ViewType viewType) { Name = name; View = CreateView(viewType); }
        public string Name { get; set; }
        public SeriesPointCollection Points { get; } = new SeriesPointCollection();
        public SeriesViewBase View { get { return _view; } set { _view = value ?? new LineSeriesView(); } }
        public SeriesLabelBase Label { get; set; } = new PointSeriesLabel();
        public DefaultBoolean LabelsVisibility { get; set; } = DefaultBoolean.Default;
        public string LegendText { get; set; }
        public string LegendTextPattern { get; set; }
        public bool ShowInLegend { get; set; } = true;
        public bool Visible { get; set; } = true;
        public object DataSource { get; set; }
        public string ArgumentDataMember { get; set; }
        public List<string> ValueDataMembers { get; } = new ValueDataMemberList();
        public ScaleType ArgumentScaleType { get; set; }
        public ScaleType ValueScaleType { get; set; } = ScaleType.Numerical;
        /// <summary>
        /// TopNOptions is stored but DrawnPoints never applies it, unlike the real series, which
        /// keeps only the top Count points and can add an "Others" point.
        /// </summary>
        public TopNOptions TopNOptions { get; } = new TopNOptions();
        public object Tag { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        internal static SeriesViewBase CreateView(ViewType t)
        {
            switch (t)
            {
                // Area, Spline and StepLine fall to a LineSeriesView and Doughnut to a
                // PieSeriesView here, whereas the real library creates a distinct view class for
                // each of these kinds.
                case ViewType.Pie: case ViewType.Doughnut: return new PieSeriesView();
                case ViewType.Point: return new PointSeriesView();
                case ViewType.Bar: return new SideBySideBarSeriesView();
                default: return new LineSeriesView();
            }
        }

        /// <summary>The points to draw: the series' own, or one per data source row (argument and first value member).</summary>
        internal List<SeriesPoint> DrawnPoints(object chartSource)
        {
            var source = DataSource ?? chartSource;
            if (source == null || string.IsNullOrEmpty(ArgumentDataMember) || ValueDataMembers.Count == 0) return Points;
            var list = new List<SeriesPoint>();
            foreach (var row in Rows(source))
                list.Add(new SeriesPoint(Read(row, ArgumentDataMember), ValueDataMembers.Select(m => Read(row, m)).ToArray()));
            return list;
        }

        static IEnumerable Rows(object source)
        {
            var ls = source as IListSource;
            if (ls != null) source = ls.GetList();
            var t = source as DataTable;
            if (t != null) return t.DefaultView;
            return source as IEnumerable ?? new object[0];
        }

        static object Read(object row, string member)
        {
            var p = TypeDescriptor.GetProperties(row).Find(member, true);
            return p != null ? p.GetValue(row) : null;
        }
    }

    public partial class ValueDataMemberList : List<string>
    {
        public void AddRange(string[] members) { base.AddRange(members); }
    }

    public partial class SeriesCollection : List<Series>
    {
        public void AddRange(Series[] series) { base.AddRange(series); }
        public Series this[string name] { get { return this.FirstOrDefault(s => s.Name == name); } }
    }

    public partial class Legend { public DefaultBoolean Visibility { get; set; } = DefaultBoolean.Default; public string Name { get; set; } public bool Visible { get; set; } = true; }

    public partial class ChartHitInfo
    {
        internal ChartHitInfo(Series series, SeriesPoint point) { Series = series; SeriesPoint = point; }
        public Series Series { get; private set; }
        public SeriesPoint SeriesPoint { get; private set; }
        public bool InSeries { get { return Series != null; } }
        public bool InSeriesPoint { get { return SeriesPoint != null; } }
    }

    public partial class HotTrackEventArgs : EventArgs
    {
        public HotTrackEventArgs(object obj, object additionalObject, ChartHitInfo hitInfo) { Object = obj; AdditionalObject = additionalObject; HitInfo = hitInfo; }
        public object Object { get; private set; }
        public object AdditionalObject { get; private set; }
        public ChartHitInfo HitInfo { get; private set; }
        public bool Cancel { get; set; }
    }
    public delegate void HotTrackEventHandler(object sender, HotTrackEventArgs e);

    public partial class ChartControl : Control, ISupportInitialize
    {
        readonly List<Tuple<RectangleF, Series, SeriesPoint>> _hits = new List<Tuple<RectangleF, Series, SeriesPoint>>();
        Diagram _diagram;
        object _hot;

        public ChartControl() { SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true); BackColor = Color.White; }

        public SeriesCollection Series { get; } = new SeriesCollection();
        public Series[] SeriesSerializable { get { return Series.ToArray(); } set { Series.Clear(); if (value != null) Series.AddRange(value); } }
        public Series SeriesTemplate { get; } = new Series();
        public ChartTitleCollection Titles { get; } = new ChartTitleCollection();
        public Legend Legend { get; } = new Legend();
        public object DataSource { get; set; }
        /// <summary>
        /// SeriesDataMember and SeriesTemplate are stored but no series are generated from them,
        /// whereas the real chart creates one series per distinct value of that member from the
        /// data source.
        /// </summary>
        public string SeriesDataMember { get; set; }
        public ElementSelectionMode SelectionMode { get; set; }
        public SeriesSelectionMode SeriesSelectionMode { get; set; }
        public bool RuntimeHitTesting { get; set; }
        /// <summary>
        /// Always true in this stub; the real property reports whether the DevExpress printing
        /// library is available.
        /// </summary>
        public bool IsPrintingAvailable { get { return true; } }
        public Diagram Diagram
        {
            get { return _diagram ?? (_diagram = Series.Any(s => s.View is PieSeriesView) ? (Diagram)new SimpleDiagram() : new XYDiagram()); }
            set { _diagram = value; }
        }
        public Series GetSeriesByName(string name) { return Series[name]; }

        public event HotTrackEventHandler ObjectHotTracked;
        public event HotTrackEventHandler ObjectSelected;

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }
        public void ClearSelection() { _hot = null; Invalidate(); }
        public void RefreshData() { Invalidate(); }

        public ChartHitInfo CalcHitInfo(Point p) { return CalcHitInfo(p.X, p.Y); }
        public ChartHitInfo CalcHitInfo(int x, int y)
        {
            var h = _hits.LastOrDefault(t => t.Item1.Contains(x, y));
            return new ChartHitInfo(h?.Item2, h?.Item3);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            var hit = CalcHitInfo(e.Location);
            object obj = (object)hit.SeriesPoint ?? hit.Series;
            if (!Equals(obj, _hot)) { _hot = obj; ObjectHotTracked?.Invoke(this, new HotTrackEventArgs(hit.Series, hit.SeriesPoint, hit)); }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            var hit = CalcHitInfo(e.Location);
            if (hit.InSeries) ObjectSelected?.Invoke(this, new HotTrackEventArgs(hit.Series, hit.SeriesPoint, hit));
        }

        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); Draw(e.Graphics, ClientRectangle); }

        public void ExportToImage(string fileName, ImageFormat format) { using (var fs = File.Create(fileName)) ExportToImage(fs, format); }
        /// <summary>Draws the chart on a bitmap of the control's size and writes it to the stream (left at its end).</summary>
        public void ExportToImage(Stream stream, ImageFormat format)
        {
            using (var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
            {
                using (var g = Graphics.FromImage(bmp)) { g.Clear(BackColor); Draw(g, new Rectangle(0, 0, bmp.Width, bmp.Height)); }
                bmp.Save(stream, format);
            }
        }

        void Draw(Graphics g, Rectangle bounds)
        {
            _hits.Clear();
            g.SmoothingMode = SmoothingMode.AntiAlias;
            float top = bounds.Top + 4;
            // Titles are always centered horizontally and stacked from the top; the real chart
            // honours each title's Alignment and docking.
            foreach (var t in Titles.Where(t => t.Visibility != DefaultBoolean.False && !string.IsNullOrEmpty(t.Text)))
            {
                var size = g.MeasureString(t.Text, t.Font);
                using (var b = new SolidBrush(t.TextColor)) g.DrawString(t.Text, t.Font, b, bounds.Left + (bounds.Width - size.Width) / 2, top);
                top += size.Height + 2;
            }
            // No legend is drawn and Legend settings are ignored, unlike the real chart, which
            // shows series in a legend by default.
            var series = Series.Where(s => s.Visible).ToList();
            var area = new RectangleF(bounds.Left + 40, top + 4, Math.Max(1, bounds.Width - 60), Math.Max(1, bounds.Bottom - top - 40));
            if (series.Count == 0) return;
            // Only the first visible series is drawn as a pie, whereas the real SimpleDiagram lays
            // out a separate pie for every pie series; ExplodedPoints and Dimension are ignored.
            if (Diagram is SimpleDiagram) DrawPie(g, series[0], area);
            else DrawXY(g, series, area);
        }

        void DrawPie(Graphics g, Series s, RectangleF area)
        {
            var pts = s.DrawnPoints(DataSource);
            double total = pts.Sum(p => Math.Abs(p.Value));
            if (total <= 0) return;
            float d = Math.Min(area.Width, area.Height);
            var r = new RectangleF(area.Left + (area.Width - d) / 2, area.Top + (area.Height - d) / 2, d, d);
            float angle = -90;
            int i = 0;
            foreach (var p in pts)
            {
                float sweep = (float)(360 * Math.Abs(p.Value) / total);
                using (var b = new SolidBrush(Palette(i++))) g.FillPie(b, r.X, r.Y, r.Width, r.Height, angle, sweep);
                _hits.Add(Tuple.Create(r, s, p));
                angle += sweep;
            }
        }

        void DrawXY(Graphics g, List<Series> series, RectangleF area)
        {
            var all = series.Select(s => Tuple.Create(s, s.DrawnPoints(DataSource))).ToList();
            var args = all.SelectMany(t => t.Item2.Select(p => p.Argument)).Distinct().ToList();
            if (args.All(a => a is DateTime)) args = args.OrderBy(a => (DateTime)a).ToList();
            else if (args.All(a => a is IConvertible && !(a is string))) args = args.OrderBy(a => Convert.ToDouble(a)).ToList();
            var xy = Diagram as XYDiagram;
            var lines = xy != null ? xy.AxisY.ConstantLines.Where(c => c.Visible && c.AxisValue != null).ToList() : new List<ConstantLine>();
            var values = all.SelectMany(t => t.Item2.Select(p => p.Value)).Concat(lines.Select(c => Convert.ToDouble(c.AxisValue))).ToList();
            double min = Math.Min(0, values.DefaultIfEmpty(0).Min()), max = values.DefaultIfEmpty(1).Max();
            if (max <= min) max = min + 1;
            // The axes are plain gray lines: grid lines, tickmarks, axis titles, value-axis
            // labels, WholeRange, VisualRange and Rotated are all ignored, while the real
            // XYDiagram draws and applies them.
            using (var axis = new Pen(Color.Gray)) { g.DrawLine(axis, area.Left, area.Bottom, area.Right, area.Bottom); g.DrawLine(axis, area.Left, area.Top, area.Left, area.Bottom); }
            Func<object, float> X = a => args.Count <= 1 ? area.Left + area.Width / 2 : area.Left + area.Width * args.IndexOf(a) / (args.Count - 1);
            Func<double, float> Y = v => (float)(area.Bottom - area.Height * (v - min) / (max - min));
            // Only AxisY constant lines are drawn, and only Dash keeps its style; Dot, DashDot and
            // DashDotDot come out solid, unlike the real chart, which draws each dash style.
            foreach (var c in lines)
                using (var pen = new Pen(c.Color) { DashStyle = c.LineStyle.DashStyle == DashStyle.Dash ? System.Drawing.Drawing2D.DashStyle.Dash : System.Drawing.Drawing2D.DashStyle.Solid })
                {
                    float y = Y(Convert.ToDouble(c.AxisValue));
                    g.DrawLine(pen, area.Left, y, area.Right, y);
                    if (!string.IsNullOrEmpty(c.Title.Text)) using (var b = new SolidBrush(c.Color)) g.DrawString(c.Title.Text, Font, b, c.Title.Alignment == ConstantLineTitleAlignment.Far ? area.Right - g.MeasureString(c.Title.Text, Font).Width : area.Left, y - Font.Height);
                }
            // Series labels are never drawn, whatever Label.Visible or LabelsVisibility say,
            // whereas the real chart can show a text label at each point.
            int i = 0;
            foreach (var t in all)
            {
                int index = i++;
                var color = t.Item1.View.Color.IsEmpty ? Palette(index) : t.Item1.View.Color;
                var pts = t.Item2.Select(p => new { p, at = new PointF(X(p.Argument), Y(p.Value)) }).ToList();
                using (var pen = new Pen(color, 2))
                {
                    if (t.Item1.View.Kind == ViewType.Line && pts.Count > 1) g.DrawLines(pen, pts.Select(x => x.at).ToArray());
                    float barWidth = Math.Max(4, area.Width / Math.Max(1, args.Count) / (all.Count + 1));
                    foreach (var x in pts)
                    {
                        RectangleF r;
                        using (var b = new SolidBrush(color))
                        {
                            if (t.Item1.View.Kind == ViewType.Bar)
                            {
                                float x0 = x.at.X - barWidth * all.Count / 2 + barWidth * index, y0 = Y(0);
                                r = new RectangleF(x0, Math.Min(x.at.Y, y0), barWidth, Math.Abs(y0 - x.at.Y));
                                g.FillRectangle(b, r);
                            }
                            else
                            {
                                r = new RectangleF(x.at.X - 4, x.at.Y - 4, 8, 8);
                                g.FillEllipse(b, r);
                            }
                        }
                        _hits.Add(Tuple.Create(r, t.Item1, x.p));
                    }
                }
            }
            // Argument labels ignore the axis Label's Angle, TextPattern, Font and Visible
            // settings; they use the control's Font and dates show as short date strings.
            foreach (var a in args)
            {
                string text = a is DateTime ? ((DateTime)a).ToShortDateString() : Convert.ToString(a);
                g.DrawString(text, Font, Brushes.Black, X(a) - g.MeasureString(text, Font).Width / 2, area.Bottom + 4);
            }
        }

        static Color Palette(int i)
        {
            var colors = new[] { Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray };
            return colors[i % colors.Length];
        }
    }
}
