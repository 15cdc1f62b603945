// Stand-in for DevExpress.Utils.Drawing painting objects (owner: dx-forms), pending the owner's version; delete when it arrives.
using System.Collections;
using System.Drawing;

namespace DevExpress.Utils.Paint
{
    public partial class XPaint
    {
        public static XPaint Graphics { get; } = new XPaint();
        public void FillRectangle(System.Drawing.Graphics g, Brush brush, Rectangle r) { g.FillRectangle(brush, r); }
    }
}

namespace DevExpress.Utils.Drawing
{
    public partial class ObjectInfoArgs
    {
        public GraphicsCache Cache { get; set; }
        public System.Drawing.Graphics Graphics => Cache?.Graphics;
        public Rectangle Bounds { get; set; }
        public DevExpress.Utils.Paint.XPaint Paint => DevExpress.Utils.Paint.XPaint.Graphics;
        public object Tag { get; set; }
    }
    public partial class StyleObjectInfoArgs : ObjectInfoArgs
    {
        public AppearanceObject Appearance { get; set; } = new AppearanceObject();
    }
    public partial class DrawElementInfoCollection : CollectionBase { }
    public partial class HeaderObjectInfoArgs : StyleObjectInfoArgs
    {
        public string Caption { get; set; } = "";
        public Rectangle CaptionRect { get; set; }
        public DrawElementInfoCollection InnerElements { get; } = new DrawElementInfoCollection();
    }
    /// <summary>Draws an object's default look: its background and, for headers, the caption.</summary>
    public partial class ObjectPainter
    {
        public virtual void DrawObject(ObjectInfoArgs e)
        {
            var g = e?.Graphics;
            if (g == null) return;
            var style = e as StyleObjectInfoArgs;
            if (style != null && style.Appearance.BackColor != Color.Empty)
                using (var b = new SolidBrush(style.Appearance.BackColor)) g.FillRectangle(b, e.Bounds);
            var header = e as HeaderObjectInfoArgs;
            // The caption is always drawn in black with the appearance font or the default font,
            // and inner elements are not drawn; DevExpress painters take the caption colour from
            // the appearance's ForeColor.
            if (header != null && !string.IsNullOrEmpty(header.Caption))
                g.DrawString(header.Caption, style.Appearance.Font ?? SystemFonts.DefaultFont, Brushes.Black, header.CaptionRect.IsEmpty ? e.Bounds : header.CaptionRect);
        }
    }
}
