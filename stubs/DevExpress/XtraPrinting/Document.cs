// Stand-in for the DevExpress Printing Library's document model: pages of bricks, laid out from bands of bricks
// (a report's bands or a link's areas) in hundredths of an inch.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;

namespace DevExpress.XtraPrinting
{
    public partial class Page
    {
        internal Page(SizeF pageSize, Margins margins) { PageSize = pageSize; Margins = margins; }
        internal readonly List<Brick> Bricks = new List<Brick>();
        public SizeF PageSize { get; private set; }
        public Margins Margins { get; private set; }
        public int Index { get; internal set; }
    }

    public partial class PageList : List<Page> { }

    /// <summary>A run of bricks placed relative to its own top, printed as one unit.</summary>
    internal sealed class BandBlock
    {
        public readonly List<Brick> Bricks = new List<Brick>();
        public float Height;
        public bool PageBreakBefore;
        public bool PageBreakAfter;

        /// <summary>Splits drawn bricks into one block per line (bricks sharing a top), so that long areas break across pages.</summary>
        public static List<BandBlock> FromBricks(IEnumerable<Brick> bricks, float offsetY)
        {
            var result = new List<BandBlock>();
            var rows = bricks.GroupBy(b => b.Rect.Top).OrderBy(g => g.Key).ToList();
            float top = 0;
            foreach (var row in rows)
            {
                var block = new BandBlock();
                float gap = Math.Max(0, row.Key - top);
                foreach (var b in row)
                {
                    var c = b.Clone();
                    c.Rect = new RectangleF(c.Rect.X, gap, c.Rect.Width, c.Rect.Height);
                    block.Bricks.Add(c);
                }
                block.Height = gap + Math.Max(1, row.Max(b => b.Rect.Height));
                top = row.Key + Math.Max(1, row.Max(b => b.Rect.Height));
                result.Add(block);
            }
            return result;
        }
    }

    /// <summary>Lays bands out on pages: marginal areas in the margins, page header and footer on every page, the flow in between.</summary>
    internal sealed class DocumentLayout
    {
        public SizeF PageSize = PaperSizes.Size(PaperKind.Letter, false);
        public Margins Margins = new Margins(100, 100, 100, 100);
        public readonly List<Brick> MarginalHeader = new List<Brick>();
        public readonly List<Brick> MarginalFooter = new List<Brick>();
        public readonly List<BandBlock> PageHeader = new List<BandBlock>();
        public readonly List<BandBlock> PageFooter = new List<BandBlock>();
        public readonly List<BandBlock> Flow = new List<BandBlock>();

        public SizeF ClientSize { get { return new SizeF(PageSize.Width - Margins.Left - Margins.Right, PageSize.Height - Margins.Top - Margins.Bottom); } }

        public PageList Build()
        {
            var pages = new PageList();
            float headerH = PageHeader.Sum(b => b.Height), footerH = PageFooter.Sum(b => b.Height);
            float bottomLimit = PageSize.Height - Margins.Bottom - footerH;
            Page page = null;
            float y = 0;
            Action newPage = () =>
            {
                page = new Page(PageSize, Margins) { Index = pages.Count };
                pages.Add(page);
                y = Margins.Top;
                foreach (var b in PageHeader) { Place(page, b, y); y += b.Height; }
            };
            newPage();
            bool first = true;
            foreach (var block in Flow)
            {
                if ((block.PageBreakBefore && !first) || (y + block.Height > bottomLimit && y > Margins.Top + headerH)) newPage();
                Place(page, block, y);
                y += block.Height;
                first = false;
                if (block.PageBreakAfter) newPage();
            }
            foreach (var p in pages)
            {
                float fy = PageSize.Height - Margins.Bottom - footerH;
                foreach (var b in PageFooter) { Place(p, b, fy); fy += b.Height; }
                foreach (var b in MarginalHeader) p.Bricks.Add(Shift(b, Margins.Left, 0));
                foreach (var b in MarginalFooter) p.Bricks.Add(Shift(b, Margins.Left, PageSize.Height - Margins.Bottom));
            }
            return pages;
        }

        void Place(Page page, BandBlock block, float y)
        {
            foreach (var b in block.Bricks) page.Bricks.Add(Shift(b, Margins.Left, y));
        }

        static Brick Shift(Brick b, float dx, float dy)
        {
            var c = b.Clone();
            c.Rect = new RectangleF(b.Rect.X + dx, b.Rect.Y + dy, b.Rect.Width, b.Rect.Height);
            return c;
        }
    }

    /// <summary>Paper sizes in hundredths of an inch.</summary>
    internal static class PaperSizes
    {
        public static SizeF Size(PaperKind kind, bool landscape)
        {
            SizeF s;
            switch (kind)
            {
                case PaperKind.A4: s = new SizeF(826.77f, 1169.29f); break;
                case PaperKind.A5: s = new SizeF(583.07f, 826.77f); break;
                case PaperKind.A3: s = new SizeF(1169.29f, 1653.54f); break;
                case PaperKind.Legal: s = new SizeF(850, 1400); break;
                case PaperKind.Executive: s = new SizeF(725, 1050); break;
                default: s = new SizeF(850, 1100); break;
            }
            return landscape ? new SizeF(s.Height, s.Width) : s;
        }
    }
}
