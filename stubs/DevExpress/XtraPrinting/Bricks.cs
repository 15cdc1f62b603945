// Stand-in for DevExpress.XtraPrinting bricks and BrickGraphics (DevExpress Printing Library):
// the pieces of text, page information and images that a document is built of, placed in hundredths of an inch.
using System;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraPrinting
{
    /// <summary>Which part of the page a brick belongs to.</summary>
    public enum BrickModifier { None, DetailHeader, Detail, DetailFooter, ReportHeader, ReportFooter, MarginalHeader, MarginalFooter, InnerPageHeader, InnerPageFooter }

    public partial class Brick
    {
        public RectangleF Rect { get; set; }
        public bool Visible { get; set; } = true;
        public object Value { get; set; }
        public string Url { get; set; }
        public BrickModifier Modifier { get; set; }
        internal virtual Brick Clone() { return (Brick)MemberwiseClone(); }
        /// <summary>The text this brick prints on a page (page number and count known).</summary>
        internal virtual string GetText(int pageNumber, int pageCount) { return string.Empty; }
    }

    public partial class VisualBrick : Brick
    {
        public BorderSide Sides { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color BorderColor { get; set; } = Color.Black;
        public float BorderWidth { get; set; } = 1f;
        public PaddingInfo Padding { get; set; }
        public string Text { get; set; } = string.Empty;
        public string TextValueFormatString { get; set; }
    }

    public partial class TextBrick : VisualBrick
    {
        public Font Font { get; set; }
        public Color ForeColor { get; set; } = Color.Black;
        public BrickStringFormat StringFormat { get; set; } = new BrickStringFormat();
        public BrickAlignment Alignment { get; set; }
        public BrickAlignment LineAlignment { get; set; }
        public bool AutoWidth { get; set; }
        internal override string GetText(int pageNumber, int pageCount) { return Text ?? string.Empty; }
    }

    public partial class PageInfoBrick : TextBrick
    {
        public PageInfo PageInfo { get; set; }
        public string Format { get; set; }
        public int StartPageNumber { get; set; } = 1;

        internal override string GetText(int pageNumber, int pageCount)
        {
            return PageInfoText(PageInfo, Format, pageNumber + StartPageNumber - 1, pageCount);
        }

        /// <summary>The text of a page-information field: {0} is the page number, {1} the page count.</summary>
        internal static string PageInfoText(PageInfo info, string format, int pageNumber, int pageCount)
        {
            string f = string.IsNullOrEmpty(format) ? null : format;
            switch (info)
            {
                case PageInfo.Number: return f == null ? pageNumber.ToString() : string.Format(f, pageNumber, pageCount);
                case PageInfo.NumberOfTotal: return string.Format(f ?? "{0} / {1}", pageNumber, pageCount);
                case PageInfo.Total: return f == null ? pageCount.ToString() : string.Format(f, pageCount);
                case PageInfo.RomLowNumber: return Roman(pageNumber).ToLowerInvariant();
                case PageInfo.RomHiNumber: return Roman(pageNumber);
                case PageInfo.DateTime: return f == null ? System.DateTime.Now.ToString() : string.Format(f.Contains("{0") ? f : "{0:" + f + "}", System.DateTime.Now);
                case PageInfo.UserName: return f == null ? Environment.UserName : string.Format(f, Environment.UserName);
                default: return f ?? string.Empty;
            }
        }

        static string Roman(int n)
        {
            int[] v = { 1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1 };
            string[] s = { "M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I" };
            var sb = new System.Text.StringBuilder();
            for (int i = 0; i < v.Length; i++) while (n >= v[i]) { sb.Append(s[i]); n -= v[i]; }
            return sb.ToString();
        }
    }

    public partial class ImageBrick : VisualBrick
    {
        public Image Image { get; set; }
        public ImageSizeMode SizeMode { get; set; }
    }

    /// <summary>Draws bricks into one area of the document being built; the area's bricks are kept in order.</summary>
    public partial class BrickGraphics
    {
        readonly List<Brick> _bricks = new List<Brick>();
        Font _font;

        public BrickGraphics() : this(new SizeF(777, 1069)) { }
        internal BrickGraphics(SizeF clientPageSize) { ClientPageSize = clientPageSize; DefaultFont = new Font("Tahoma", 8.25f); }

        internal List<Brick> Bricks { get { return _bricks; } }
        /// <summary>Width and height of the printable part of a page.</summary>
        public SizeF ClientPageSize { get; internal set; }
        public Font DefaultFont { get; set; }
        public Font Font { get { return _font ?? DefaultFont; } set { _font = value; } }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public Color BorderColor { get; set; } = Color.Black;
        public float BorderWidth { get; set; } = 1f;
        public BrickStringFormat StringFormat { get; set; } = new BrickStringFormat();
        public BrickModifier Modifier { get; set; }

        public TextBrick DrawString(string text, RectangleF rect) { return DrawString(text, ForeColor, rect, BorderSide.None); }
        public TextBrick DrawString(string text, Color foreColor, RectangleF rect, BorderSide sides)
        {
            var b = new TextBrick { Text = text ?? string.Empty, ForeColor = foreColor, Rect = rect, Sides = sides };
            return (TextBrick)DrawBrick(b, rect);
        }

        public PageInfoBrick DrawPageInfo(PageInfo pageInfo, string format, Color foreColor, RectangleF rect, BorderSide sides)
        {
            var b = new PageInfoBrick { PageInfo = pageInfo, Format = format, ForeColor = foreColor, Rect = rect, Sides = sides };
            return (PageInfoBrick)DrawBrick(b, rect);
        }

        public ImageBrick DrawImage(Image image, RectangleF rect) { return DrawImage(image, rect, BorderSide.None, Color.Transparent); }
        public ImageBrick DrawImage(Image image, RectangleF rect, BorderSide sides, Color backColor)
        {
            var b = new ImageBrick { Image = image, Rect = rect, Sides = sides, BackColor = backColor };
            return (ImageBrick)DrawBrick(b, rect);
        }

        /// <summary>
        /// This stub only appends the brick to this area's list, stamping it with the current
        /// Modifier and, for a TextBrick, the font, string format, back colour and alignment.
        /// DevExpress places the brick into the document of its printing system.
        /// </summary>
        public Brick DrawBrick(Brick brick, RectangleF rect)
        {
            brick.Rect = rect;
            brick.Modifier = Modifier;
            var tb = brick as TextBrick;
            if (tb != null)
            {
                if (tb.Font == null) tb.Font = Font;
                tb.StringFormat = StringFormat;
                if (tb.BackColor == Color.Transparent) tb.BackColor = BackColor;
                tb.Alignment = StringFormat.Alignment == StringAlignment.Center ? BrickAlignment.Center : StringFormat.Alignment == StringAlignment.Far ? BrickAlignment.Far : BrickAlignment.Near;
            }
            _bricks.Add(brick);
            return brick;
        }
        public Brick DrawBrick(Brick brick) { return DrawBrick(brick, brick.Rect); }
    }

    public partial class CreateAreaEventArgs : EventArgs
    {
        public CreateAreaEventArgs(BrickGraphics graph) { Graph = graph; }
        public BrickGraphics Graph { get; private set; }
    }

    public delegate void CreateAreaEventHandler(object sender, CreateAreaEventArgs e);
}
