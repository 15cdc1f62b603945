// Stand-in for DevExpress.XtraReports.UI report controls (DevExpress Reporting): labels, tables, panels, pictures,
// page info, check boxes, lines and shapes with their bindings; appearance members are plain property bags.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    public partial class StylePriority
    {
        /// <summary>
        /// Models report controls as a tree in which each XRControl owns an XRControlCollection.
        /// That collection's Add and Insert first detach a control from its former parent and then
        /// set its Parent, so Band, Report and RootReport can be found by walking Parent upward.
        /// Table rows and cells have no storage of their own: Rows and Cells are views over the
        /// table's or row's Controls. Events fire only through the internal Raise methods.
        /// </summary>
        public bool UseFont { get; set; } = true;
        public bool UseForeColor { get; set; } = true;
        public bool UseBackColor { get; set; } = true;
        public bool UseBorderColor { get; set; } = true;
        public bool UseBorders { get; set; } = true;
        public bool UseBorderWidth { get; set; } = true;
        public bool UseBorderDashStyle { get; set; } = true;
        public bool UsePadding { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
    }

    /// <summary>Names of script procedures (kept; the stand-in runs no scripts, the code's own event handlers do the work).</summary>
    public partial class XRControlScripts
    {
        public string OnBeforePrint { get; set; }
        public string OnAfterPrint { get; set; }
        public string OnPrintOnPage { get; set; }
        public string OnTextChanged { get; set; }
        public string OnDataSourceDemanded { get; set; }
        public string OnParametersRequestBeforeShow { get; set; }
        public string OnSummaryCalculated { get; set; }
        public string OnSummaryGetResult { get; set; }
        public string OnSummaryRowChanged { get; set; }
        public string OnSummaryReset { get; set; }
    }

    public partial class XRControlCollection : IEnumerable<XRControl>
    {
        readonly XRControl _owner;
        readonly List<XRControl> _items = new List<XRControl>();
        internal XRControlCollection(XRControl owner) { _owner = owner; }
        public int Count { get { return _items.Count; } }
        public XRControl this[int index] { get { return _items[index]; } }
        public XRControl this[string name] { get { return _items.FirstOrDefault(c => c.Name == name); } }
        public void Add(XRControl control) { if (control == null) return; control.Parent?.Controls.Remove(control); control.Parent = _owner; _items.Add(control); }
        public void AddRange(XRControl[] controls) { foreach (var c in controls) Add(c); }
        public void Remove(XRControl control) { if (_items.Remove(control)) control.Parent = null; }
        public void Clear() { foreach (var c in _items) c.Parent = null; _items.Clear(); }
        public void Insert(int index, XRControl control) { if (control == null) return; control.Parent?.Controls.Remove(control); control.Parent = _owner; _items.Insert(Math.Max(0, Math.Min(index, _items.Count)), control); }
        public bool Contains(XRControl control) { return _items.Contains(control); }
        public int IndexOf(XRControl control) { return _items.IndexOf(control); }
        public IEnumerator<XRControl> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    public partial class XRControl : Component, ISupportInitialize
    {
        string _text = string.Empty;
        PointF _location;
        SizeF _size = new SizeF(100, 23);

        public XRControl()
        {
            Controls = new XRControlCollection(this);
            DataBindings = new XRBindingCollection(this);
        }

        public string Name { get; set; }
        public virtual string Text { get { return _text; } set { _text = value ?? string.Empty; TextChanged?.Invoke(this, EventArgs.Empty); } }
        public object Tag { get; set; }
        public bool Visible { get; set; } = true;
        public float Dpi { get; set; } = 100f;
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; } = TextAlignment.TopLeft;
        public string StyleName { get; set; }
        public string OddStyleName { get; set; }
        public string EvenStyleName { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; } = Color.Black;
        public Color BackColor { get; set; } = Color.Transparent;
        public Color BorderColor { get; set; } = Color.Black;
        public float BorderWidth { get; set; } = 1f;
        public BorderSide Borders { get; set; }
        public DevExpress.XtraPrinting.BorderDashStyle BorderDashStyle { get; set; }
        public bool CanGrow { get; set; } = true;
        public bool CanShrink { get; set; }
        public bool Multiline { get; set; }
        public bool WordWrap { get; set; } = true;
        public bool KeepTogether { get; set; }
        public bool AutoWidth { get; set; }
        public VerticalAnchorStyles AnchorVertical { get; set; }
        public HorizontalAnchorStyles AnchorHorizontal { get; set; }
        public string NavigateUrl { get; set; }
        public string Bookmark { get; set; }
        public string TextFormatString { get; set; }
        public StylePriority StylePriority { get; } = new StylePriority();
        public XRControlScripts Scripts { get; } = new XRControlScripts();
        public XRControlCollection Controls { get; private set; }
        public XRBindingCollection DataBindings { get; private set; }
        public List<FormattingRule> FormattingRules { get; } = new List<FormattingRule>();
        public XRControl Parent { get; internal set; }

        public PointFloat LocationFloat { get { return new PointFloat(_location.X, _location.Y); } set { _location = new PointF(value.X, value.Y); } }
        public PointF LocationF { get { return _location; } set { _location = value; } }
        public Point Location { get { return Point.Round(_location); } set { _location = value; } }
        public virtual SizeF SizeF { get { return _size; } set { _size = value; } }
        public Size Size { get { return Size.Round(SizeF); } set { SizeF = value; } }
        public float HeightF { get { return SizeF.Height; } set { SizeF = new SizeF(SizeF.Width, value); } }
        public float WidthF { get { return SizeF.Width; } set { SizeF = new SizeF(value, SizeF.Height); } }
        public int Height { get { return (int)Math.Round(HeightF); } set { HeightF = value; } }
        public int Width { get { return (int)Math.Round(WidthF); } set { WidthF = value; } }
        public float TopF { get { return _location.Y; } set { _location = new PointF(_location.X, value); } }
        public float LeftF { get { return _location.X; } set { _location = new PointF(value, _location.Y); } }
        public int Top { get { return (int)Math.Round(TopF); } set { TopF = value; } }
        public int Left { get { return (int)Math.Round(LeftF); } set { LeftF = value; } }
        public float RightF { get { return LeftF + WidthF; } }
        public float BottomF { get { return TopF + HeightF; } }
        public RectangleF BoundsF { get { return new RectangleF(_location, SizeF); } set { _location = value.Location; SizeF = value.Size; } }

        /// <summary>The band this control is on.</summary>
        public Band Band { get { for (var c = this; c != null; c = c.Parent) if (c is Band) return (Band)c; return null; } }
        /// <summary>The report this control belongs to (the outermost report).</summary>
        public XtraReport RootReport { get { XtraReport r = null; for (var c = this; c != null; c = c.Parent) if (c is XtraReport) r = (XtraReport)c; return r; } }
        public XtraReportBase Report { get { for (var c = Parent; c != null; c = c.Parent) if (c is XtraReportBase) return (XtraReportBase)c; return this as XtraReportBase; } }

        public event PrintEventHandler BeforePrint;
        public event EventHandler AfterPrint;
        public event EventHandler TextChanged;
        public event EventHandler<PrintOnPageEventArgs> PrintOnPage;

        internal void RaiseBeforePrint(PrintEventArgs e) { OnBeforePrint(e); }
        protected virtual void OnBeforePrint(PrintEventArgs e) { BeforePrint?.Invoke(this, e); }
        internal void RaiseAfterPrint() { AfterPrint?.Invoke(this, EventArgs.Empty); }
        internal void RaisePrintOnPage(int pageIndex, int pageCount) { PrintOnPage?.Invoke(this, new PrintOnPageEventArgs(pageIndex, pageCount)); }

        /// <summary>This control and all controls inside it.</summary>
        internal IEnumerable<XRControl> AllControls()
        {
            foreach (var c in Controls)
            {
                yield return c;
                foreach (var d in c.AllControls()) yield return d;
            }
        }

        public XRControl FindControl(string name, bool ignoreCase)
        {
            var cmp = ignoreCase ? StringComparison.OrdinalIgnoreCase : StringComparison.Ordinal;
            return AllControls().FirstOrDefault(c => string.Equals(c.Name, name, cmp));
        }

        public XRControlStyles Styles { get; } = new XRControlStyles();

        /// <summary>Puts the control last among its siblings, so it prints over them.</summary>
        public void BringToFront() { var p = Parent; if (p == null) return; p.Controls.Remove(this); p.Controls.Add(this); }
        public void SendToBack() { var p = Parent; if (p == null) return; p.Controls.Remove(this); p.Controls.Insert(0, this); }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class XRControlStyles
    {
        public XRControlStyle Style { get; set; }
        public XRControlStyle EvenStyle { get; set; }
        public XRControlStyle OddStyle { get; set; }
    }

    public partial class PrintOnPageEventArgs : EventArgs
    {
        public PrintOnPageEventArgs(int pageIndex, int pageCount) { PageIndex = pageIndex; PageCount = pageCount; }
        public int PageIndex { get; private set; }
        public int PageCount { get; private set; }
        public bool Cancel { get; set; }
    }

    public partial class XRLabel : XRControl
    {
        public XRSummary Summary { get; set; } = new XRSummary();
        public float Angle { get; set; }
        public ProcessDuplicatesMode ProcessDuplicatesMode { get; set; }
        public string NullValueText { get; set; }
    }

    public partial class XRTableCell : XRLabel
    {
        /// <summary>
        /// Weight and WidthF are independent in this stub, so changing one never recomputes the
        /// other, whereas DevExpress derives a cell's width from its weight within the row.
        /// </summary>
        public double Weight { get; set; } = 1.0;
        public int RowSpan { get; set; } = 1;
        public XRTableRow Row { get { return Parent as XRTableRow; } }
    }

    public partial class XRTableRow : XRControl
    {
        public double Weight { get; set; } = 1.0;
        public XRTableCellCollection Cells { get { return new XRTableCellCollection(this); } }
        public XRTable Table { get { return Parent as XRTable; } }
    }

    public partial class XRTableCellCollection : IEnumerable<XRTableCell>
    {
        readonly XRTableRow _row;
        internal XRTableCellCollection(XRTableRow row) { _row = row; }
        public int Count { get { return _row.Controls.Count; } }
        public XRTableCell this[int index] { get { return (XRTableCell)_row.Controls[index]; } }
        public void Add(XRTableCell cell) { _row.Controls.Add(cell); }
        public void AddRange(XRTableCell[] cells) { foreach (var c in cells) Add(c); }
        public void Remove(XRTableCell cell) { _row.Controls.Remove(cell); }
        public IEnumerator<XRTableCell> GetEnumerator() { return _row.Controls.OfType<XRTableCell>().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class XRTableRowCollection : IEnumerable<XRTableRow>
    {
        readonly XRTable _table;
        internal XRTableRowCollection(XRTable table) { _table = table; }
        public int Count { get { return _table.Controls.Count; } }
        public XRTableRow this[int index] { get { return (XRTableRow)_table.Controls[index]; } }
        public XRTableRow FirstRow { get { return Count > 0 ? this[0] : null; } }
        public XRTableRow LastRow { get { return Count > 0 ? this[Count - 1] : null; } }
        public void Add(XRTableRow row) { _table.Controls.Add(row); }
        public void AddRange(XRTableRow[] rows) { foreach (var r in rows) Add(r); }
        public void Remove(XRTableRow row) { _table.Controls.Remove(row); }
        public void RemoveAt(int index) { _table.Controls.Remove(this[index]); }
        public void Insert(int index, XRTableRow row) { _table.Controls.Insert(index, row); }
        public void Clear() { _table.Controls.Clear(); }
        public int IndexOf(XRTableRow row) { return _table.Controls.IndexOf(row); }
        public IEnumerator<XRTableRow> GetEnumerator() { return _table.Controls.OfType<XRTableRow>().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class XRTable : XRControl
    {
        public XRTableRowCollection Rows { get { return new XRTableRowCollection(this); } }
        public void BeginInit() { }
        public void EndInit() { }
        public void SuspendLayout() { }
        public void ResumeLayout() { }
        public void AdjustSize() { }

        /// <summary>Adds an empty row after the given one, with as many cells of the same weights, and as high.</summary>
        public XRTableRow InsertRowBelow(XRTableRow row)
        {
            var r = new XRTableRow { Weight = row.Weight, HeightF = row.HeightF };
            foreach (var c in row.Cells) r.Cells.Add(new XRTableCell { Weight = c.Weight, WidthF = c.WidthF, TextAlignment = c.TextAlignment });
            Rows.Insert(Rows.IndexOf(row) + 1, r);
            HeightF += row.HeightF;
            return r;
        }
        public XRTableRow InsertRowAbove(XRTableRow row)
        {
            var r = InsertRowBelow(row);
            Rows.Remove(r);
            Rows.Insert(Rows.IndexOf(row), r);
            return r;
        }
    }

    public partial class XRPanel : XRControl { }

    public partial class XRLine : XRControl
    {
        public int LineWidth { get; set; } = 1;
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
        public LineDirection LineDirection { get; set; }
    }

    public partial class XRShape : XRControl
    {
        public DevExpress.XtraPrinting.Shape.ShapeBase Shape { get; set; }
        public int LineWidth { get; set; } = 1;
        public Color FillColor { get; set; }
        public bool Stretch { get; set; }
    }

    public partial class XRPictureBox : XRControl
    {
        public Image Image { get; set; }
        public string ImageUrl { get; set; }
        public ImageSizeMode Sizing { get; set; }
    }

    public partial class XRPageInfo : XRLabel
    {
        public PageInfo PageInfo { get; set; } = PageInfo.NumberOfTotal;
        public string Format { get { return TextFormatString; } set { TextFormatString = value; } }
        public int StartPageNumber { get; set; } = 1;
    }

    public partial class XRCheckBox : XRControl
    {
        public bool Checked { get { return CheckState == System.Windows.Forms.CheckState.Checked; } set { CheckState = value ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked; } }
        public System.Windows.Forms.CheckState CheckState { get; set; }
    }

    public partial class XRPageBreak : XRControl { }

    public partial class XRSubreport : XRControl
    {
        public XtraReport ReportSource { get; set; }
    }

    public partial class XRControlStyle : Component
    {
        public XRControlStyle() { }
        public string Name { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public float BorderWidth { get; set; }
        public BorderSide Borders { get; set; }
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; }
        public StylePriority StylePriority { get; } = new StylePriority();
    }

    public partial class XRControlStyleSheet : List<XRControlStyle>
    {
        public void AddRange(XRControlStyle[] styles) { base.AddRange(styles); }
        public XRControlStyle this[string name] { get { return this.FirstOrDefault(s => s.Name == name); } }
    }

    public partial class FormattingRule : Component
    {
        public string Name { get; set; }
        public string Condition { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public Formatting Formatting { get; } = new Formatting();
    }

    public partial class Formatting
    {
        public DefaultBoolean Visible { get; set; } = DefaultBoolean.Default;
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Font Font { get; set; }
    }
}
