// Stand-in for DevExpress.XtraPrinting links (DevExpress Printing Library): a link builds a printing system's pages from its
// areas (report header, the component's detail, marginal header and footer, page header/footer texts) and previews, prints or exports them.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting
{
    /// <summary>A component that prints itself: Initialize runs before the areas are made, CreateArea draws the "DetailHeader" and "Detail" areas.</summary>
    public interface IPrintable
    {
        void Initialize(PrintingSystemBase ps, LinkBase link);
        void CreateArea(string areaName, BrickGraphics graph);
    }

    /// <summary>Page settings of a printing system, in hundredths of an inch.</summary>
    public partial class XtraPageSettings
    {
        public bool Landscape { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public int LeftMargin { get; set; } = 100;
        public int RightMargin { get; set; } = 100;
        public int TopMargin { get; set; } = 100;
        public int BottomMargin { get; set; } = 100;
        public Margins Margins
        {
            get { return new Margins(LeftMargin, RightMargin, TopMargin, BottomMargin); }
            set { LeftMargin = value.Left; RightMargin = value.Right; TopMargin = value.Top; BottomMargin = value.Bottom; }
        }
    }

    public partial class PrintingSystemBase
    {
        public XtraPageSettings PageSettings { get; } = new XtraPageSettings();
    }

    public partial class PageHeaderArea
    {
        /// <summary>Up to three texts: left, centre, right. [Page #], [Pages #], [Page # of Pages #], [Date Printed], [Time Printed] and [User Name] are filled in on each page.</summary>
        public StringCollection Content { get; } = new StringCollection();
        public Font Font { get; set; } = new Font("Tahoma", 8.25f);
        public BrickAlignment LineAlignment { get; set; }
    }

    public partial class PageFooterArea : PageHeaderArea { }

    public partial class PageHeaderFooter
    {
        public PageHeaderFooter() { }
        public PageHeaderFooter(PageHeaderArea header, PageFooterArea footer) { Header = header; Footer = footer; }
        public PageHeaderArea Header { get; set; } = new PageHeaderArea();
        public PageFooterArea Footer { get; set; } = new PageFooterArea();
    }

    /// <summary>A text with page fields, filled in for each page.</summary>
    internal sealed class HeaderFooterTextBrick : TextBrick
    {
        internal override string GetText(int pageNumber, int pageCount)
        {
            return (Text ?? string.Empty).Replace("[Page # of Pages #]", pageNumber + " of " + pageCount).Replace("[Page #]", pageNumber.ToString())
                .Replace("[Pages #]", pageCount.ToString()).Replace("[Date Printed]", DateTime.Now.ToShortDateString())
                .Replace("[Time Printed]", DateTime.Now.ToShortTimeString()).Replace("[User Name]", Environment.UserName);
        }
    }

    public partial class LinkBase : Component
    {
        PrintingSystemBase _ps;

        public LinkBase() { }
        public LinkBase(PrintingSystemBase ps) { _ps = ps; }

        public PrintingSystemBase PrintingSystemBase { get { return _ps ?? (_ps = new PrintingSystem()); } set { _ps = value; } }
        public PrintingSystemBase PrintingSystem { get { return PrintingSystemBase; } set { PrintingSystemBase = value; } }
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public Margins MinMargins { get; set; } = new Margins(0, 0, 0, 0);
        public bool Landscape { get; set; }
        public Size CustomPaperSize { get; set; }
        public object PageHeaderFooter { get; set; } = new PageHeaderFooter();
        /// <summary>
        /// Neither RtfReportHeader nor RtfReportFooter is read when the document is built in this
        /// stub, so their RTF never prints, unlike DevExpress, which prints them as the link's
        /// report header and footer.
        /// </summary>
        public string RtfReportHeader { get; set; }
        public string RtfReportFooter { get; set; }

        public event CreateAreaEventHandler CreateReportHeaderArea;
        public event CreateAreaEventHandler CreateReportFooterArea;
        public event CreateAreaEventHandler CreateMarginalHeaderArea;
        public event CreateAreaEventHandler CreateMarginalFooterArea;
        public event CreateAreaEventHandler CreateDetailHeaderArea;
        public event CreateAreaEventHandler CreateDetailArea;
        public event CreateAreaEventHandler CreateDetailFooterArea;

        /// <summary>Builds the pages: page settings first, then the areas in print order, then the layout.</summary>
        public virtual void CreateDocument()
        {
            var ps = PrintingSystemBase;
            ps.PageSettings.PaperKind = PaperKind;
            ps.PageSettings.Landscape = Landscape;
            ps.PageSettings.Margins = Margins;
            BeforeCreateAreas(ps);
            var layout = new DocumentLayout();
            layout.PageSize = CustomPaperSize.Width > 0 && PaperKind == PaperKind.Custom ? new SizeF(CustomPaperSize.Width, CustomPaperSize.Height) : PaperSizes.Size(ps.PageSettings.PaperKind, ps.PageSettings.Landscape);
            layout.Margins = ps.PageSettings.Margins;
            AddAreas(layout);
            ps.SetPages(layout.Build());
        }

        public void CreateDocument(PrintingSystemBase ps) { PrintingSystemBase = ps; CreateDocument(); }

        internal virtual void BeforeCreateAreas(PrintingSystemBase ps) { }

        /// <summary>Adds this link's areas to a layout (a composite link adds each of its links' areas in turn).</summary>
        internal virtual void AddAreas(DocumentLayout layout)
        {
            var size = layout.ClientSize;
            var pm = PageHeaderFooter as PageHeaderFooter;
            if (pm != null)
            {
                AddHeaderFooterTexts(layout.MarginalHeader, pm.Header, size, 0);
                AddHeaderFooterTexts(layout.MarginalFooter, pm.Footer, size, Math.Max(0, layout.Margins.Bottom - 20));
            }
            layout.MarginalHeader.AddRange(Area(CreateMarginalHeaderArea, BrickModifier.MarginalHeader, size));
            layout.MarginalFooter.AddRange(Area(CreateMarginalFooterArea, BrickModifier.MarginalFooter, size));
            layout.Flow.AddRange(BandBlock.FromBricks(Area(CreateReportHeaderArea, BrickModifier.ReportHeader, size), 0));
            layout.Flow.AddRange(BandBlock.FromBricks(Area(CreateDetailHeaderArea, BrickModifier.DetailHeader, size), 0));
            var g = new BrickGraphics(size) { Modifier = BrickModifier.Detail };
            CreateDetail(g);
            CreateDetailArea?.Invoke(this, new CreateAreaEventArgs(g));
            layout.Flow.AddRange(BandBlock.FromBricks(g.Bricks, 0));
            layout.Flow.AddRange(BandBlock.FromBricks(Area(CreateDetailFooterArea, BrickModifier.DetailFooter, size), 0));
            layout.Flow.AddRange(BandBlock.FromBricks(Area(CreateReportFooterArea, BrickModifier.ReportFooter, size), 0));
        }

        internal virtual void CreateDetail(BrickGraphics graph) { }

        List<Brick> Area(CreateAreaEventHandler handler, BrickModifier modifier, SizeF size)
        {
            var g = new BrickGraphics(size) { Modifier = modifier };
            handler?.Invoke(this, new CreateAreaEventArgs(g));
            return g.Bricks;
        }

        static void AddHeaderFooterTexts(List<Brick> target, PageHeaderArea area, SizeF size, float y)
        {
            if (area == null) return;
            var aligns = new[] { BrickAlignment.Near, BrickAlignment.Center, BrickAlignment.Far };
            for (int i = 0; i < Math.Min(3, area.Content.Count); i++)
            {
                if (string.IsNullOrEmpty(area.Content[i])) continue;
                target.Add(new HeaderFooterTextBrick { Text = area.Content[i], Font = area.Font, Alignment = aligns[i], Rect = new RectangleF(0, y, size.Width, 20) });
            }
        }

        public void ShowPreview() { ShowPreview(null); }
        /// <summary>
        /// The look-and-feel argument is ignored in this stub, unlike DevExpress, which applies it
        /// to the preview form.
        /// </summary>
        public void ShowPreview(object lookAndFeel) { EnsureDocument(); PrintingSystemBase.ShowPreview(null, false); }
        public void ShowPreviewDialog() { ShowPreviewDialog(null); }
        public void ShowPreviewDialog(object lookAndFeel) { EnsureDocument(); PrintingSystemBase.ShowPreview(null, true); }
        /// <summary>
        /// A ribbon preview in this stub is the same preview that ShowPreview opens, unlike
        /// DevExpress, which shows a preview form with a ribbon toolbar instead of bars.
        /// </summary>
        public void ShowRibbonPreview() { ShowPreview(null); }
        public void ShowRibbonPreview(object lookAndFeel) { ShowPreview(lookAndFeel); }
        public void ShowRibbonPreviewDialog() { ShowPreviewDialog(null); }
        public void ShowRibbonPreviewDialog(object lookAndFeel) { ShowPreviewDialog(lookAndFeel); }
        public void Print() { EnsureDocument(); PrintingSystemBase.Print(); }
        public void Print(string printerName) { EnsureDocument(); PrintingSystemBase.Print(printerName); }
        public DialogResult PrintDlg() { EnsureDocument(); return PrintingSystemBase.PrintDlg(); }
        public void ExportToPdf(string path) { EnsureDocument(); PrintingSystemBase.ExportToPdf(path); }
        public void ExportToCsv(string path) { EnsureDocument(); PrintingSystemBase.ExportToCsv(path); }
        public void ExportToCsv(string path, CsvExportOptions options) { EnsureDocument(); PrintingSystemBase.ExportToCsv(path, options); }
        public void ExportToXlsx(string path) { EnsureDocument(); PrintingSystemBase.ExportToXlsx(path); }
        public void ExportToXlsx(string path, XlsxExportOptions options) { EnsureDocument(); PrintingSystemBase.ExportToXlsx(path, options); }
        public void ExportToXls(string path) { EnsureDocument(); PrintingSystemBase.ExportToXls(path); }
        public void ExportToXls(string path, XlsExportOptions options) { EnsureDocument(); PrintingSystemBase.ExportToXls(path, options); }

        void EnsureDocument() { if (PrintingSystemBase.Pages.Count == 0) CreateDocument(); }
    }

    public partial class Link : LinkBase
    {
        public Link() { }
        public Link(PrintingSystemBase ps) : base(ps) { }
    }

    public partial class PrintableComponentLinkBase : LinkBase
    {
        public PrintableComponentLinkBase() { }
        public PrintableComponentLinkBase(PrintingSystemBase ps) : base(ps) { }

        /// <summary>The component printed in the detail area: an IPrintable draws itself; another control prints the texts of its controls where they stand.</summary>
        public IComponent Component { get; set; }

        internal override void BeforeCreateAreas(PrintingSystemBase ps)
        {
            var p = Component as IPrintable;
            if (p != null) p.Initialize(ps, this);
        }

        internal override void CreateDetail(BrickGraphics graph)
        {
            var p = Component as IPrintable;
            if (p != null)
            {
                var header = new BrickGraphics(graph.ClientPageSize) { Modifier = BrickModifier.DetailHeader };
                p.CreateArea("DetailHeader", header);
                float h = header.Bricks.Count == 0 ? 0 : header.Bricks.Max(b => b.Rect.Bottom);
                foreach (var b in header.Bricks) graph.DrawBrick(b, b.Rect);
                var detail = new BrickGraphics(graph.ClientPageSize) { Modifier = BrickModifier.Detail };
                p.CreateArea("Detail", detail);
                foreach (var b in detail.Bricks) graph.DrawBrick(b, new RectangleF(b.Rect.X, b.Rect.Y + h, b.Rect.Width, b.Rect.Height));
                return;
            }
            var c = Component as Control;
            if (c != null) DrawControl(graph, c, PointF.Empty);
        }

        // Screen pixels (96 per inch) to hundredths of an inch.
        static void DrawControl(BrickGraphics graph, Control parent, PointF origin)
        {
            foreach (Control child in parent.Controls.Cast<Control>().Where(x => x.Visible).OrderBy(x => x.Top).ThenBy(x => x.Left))
            {
                var at = new PointF(origin.X + child.Left * 100f / 96f, origin.Y + child.Top * 100f / 96f);
                string text = child is CheckBox ? (((CheckBox)child).Checked ? "[x] " : "[ ] ") + child.Text : child.Text;
                if (child.Controls.Count == 0 && !string.IsNullOrEmpty(text))
                {
                    graph.Font = child.Font;
                    graph.DrawString(text, child.ForeColor, new RectangleF(at.X, at.Y, child.Width * 100f / 96f, child.Height * 100f / 96f), BorderSide.None);
                }
                DrawControl(graph, child, at);
            }
        }
    }

    public partial class PrintableComponentLink : PrintableComponentLinkBase
    {
        public PrintableComponentLink() { }
        public PrintableComponentLink(PrintingSystemBase ps) : base(ps) { }
        public PrintableComponentLink(IContainer container) { if (container != null) container.Add(this); }
    }
}
