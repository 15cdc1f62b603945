// Stand-in for DevExpress.Utils appearance types (AppearanceObject and its family): plain property bags.
using System;
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.Utils
{
    public partial class AppearanceOptions
    {
        public bool UseBackColor { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseFont { get; set; }
        public bool UseImage { get; set; }
        public bool UseTextOptions { get; set; }
        public bool UseImageAlign { get; set; }
    }

    public partial class TextOptions
    {
        public HorzAlignment HAlignment { get; set; }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
        public Trimming Trimming { get; set; }
        public HKeyPrefix HotkeyPrefix { get; set; }

        public StringFormat GetStringFormat()
        {
            var f = new StringFormat();
            f.Alignment = HAlignment == HorzAlignment.Center ? StringAlignment.Center : HAlignment == HorzAlignment.Far ? StringAlignment.Far : StringAlignment.Near;
            f.LineAlignment = VAlignment == VertAlignment.Center ? StringAlignment.Center : VAlignment == VertAlignment.Bottom ? StringAlignment.Far : StringAlignment.Near;
            if (WordWrap == WordWrap.NoWrap) f.FormatFlags |= StringFormatFlags.NoWrap;
            return f;
        }

        /// <summary>
        /// defaultOptions is ignored, so settings left at Default fall back to Near alignment and
        /// wrapping here, whereas DevExpress fills them from the given defaults.
        /// </summary>
        public StringFormat GetStringFormat(TextOptions defaultOptions) { return GetStringFormat(); }
    }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public partial class AppearanceObject : ICloneable
    {
        public AppearanceObject() { }
        public AppearanceObject(string name) { Name = name; }
        public string Name { get; set; }
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Color ForeColor { get; set; }
        public Color BorderColor { get; set; }
        public System.Drawing.Drawing2D.LinearGradientMode GradientMode { get; set; }
        Font _font;
        public Font Font { get { return _font ?? System.Windows.Forms.Control.DefaultFont; } set { _font = value; } }
        public Image Image { get; set; }
        public ContentAlignment ImageAlign { get; set; }
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public TextOptions TextOptions { get; } = new TextOptions();

        /// <summary>
        /// Clears only the colours, font and image; GradientMode, Options and TextOptions keep
        /// their values, whereas DevExpress's Reset returns every setting to its default.
        /// </summary>
        public void Reset()
        {
            BackColor = BackColor2 = ForeColor = BorderColor = Color.Empty;
            _font = null; Image = null;
        }

        /// <summary>
        /// Copies only part of the settings: ImageAlign, UseBorderColor, UseImage, UseImageAlign,
        /// Trimming and HotkeyPrefix stay as they were, whereas DevExpress copies them all.
        /// </summary>
        public void Assign(AppearanceObject source)
        {
            if (source == null) return;
            BackColor = source.BackColor; BackColor2 = source.BackColor2; ForeColor = source.ForeColor; BorderColor = source.BorderColor;
            _font = source._font; Image = source.Image; GradientMode = source.GradientMode;
            Options.UseBackColor = source.Options.UseBackColor; Options.UseForeColor = source.Options.UseForeColor;
            Options.UseFont = source.Options.UseFont; Options.UseTextOptions = source.Options.UseTextOptions;
            TextOptions.HAlignment = source.TextOptions.HAlignment; TextOptions.VAlignment = source.TextOptions.VAlignment;
            TextOptions.WordWrap = source.TextOptions.WordWrap;
        }

        public Brush GetForeBrush(DevExpress.Utils.Drawing.GraphicsCache cache) { return new SolidBrush(ForeColor.IsEmpty ? SystemColors.ControlText : ForeColor); }
        public Brush GetBackBrush(DevExpress.Utils.Drawing.GraphicsCache cache) { return new SolidBrush(BackColor.IsEmpty ? SystemColors.Window : BackColor); }
        public object Clone() { var a = new AppearanceObject(Name); a.Assign(this); return a; }

        // Paints text with this appearance.
        public void DrawString(DevExpress.Utils.Drawing.GraphicsCache cache, string text, Rectangle bounds)
        {
            using (var b = new SolidBrush(ForeColor.IsEmpty ? SystemColors.ControlText : ForeColor))
                cache.Graphics.DrawString(text, Font, b, bounds, TextOptions.GetStringFormat());
        }

        public void DrawString(DevExpress.Utils.Drawing.GraphicsCache cache, string text, Rectangle bounds, Brush brush)
        {
            cache.Graphics.DrawString(text, Font, brush, bounds, TextOptions.GetStringFormat());
        }

        public void DrawBackground(DevExpress.Utils.Drawing.GraphicsCache cache, Rectangle bounds)
        {
            if (BackColor.IsEmpty) return;
            using (var b = new SolidBrush(BackColor)) cache.Graphics.FillRectangle(b, bounds);
        }
    }

    public partial class SerializableAppearanceObject : AppearanceObject
    {
        public SerializableAppearanceObject() { }
    }

    public partial class AppearanceObjectEx : AppearanceObject { }

    public partial class AppearanceDefault
    {
        public AppearanceDefault() { }
        public AppearanceDefault(Color foreColor, Color backColor) { ForeColor = foreColor; BackColor = backColor; }
        public AppearanceDefault(Color foreColor, Color backColor, Color borderColor, Color backColor2, System.Drawing.Drawing2D.LinearGradientMode gradientMode)
        { ForeColor = foreColor; BackColor = backColor; BorderColor = borderColor; BackColor2 = backColor2; GradientMode = gradientMode; }
        public Color BorderColor { get; set; }
        public Color BackColor2 { get; set; }
        public System.Drawing.Drawing2D.LinearGradientMode GradientMode { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Font Font { get; set; }
    }

    /// <summary>Applies default colours to an appearance.</summary>
    public static partial class AppearanceHelper
    {
        public static void Apply(AppearanceObject appearance, AppearanceDefault defaults)
        {
            if (appearance == null || defaults == null) return;
            if (!defaults.ForeColor.IsEmpty) { appearance.ForeColor = defaults.ForeColor; appearance.Options.UseForeColor = true; }
            if (!defaults.BackColor.IsEmpty) { appearance.BackColor = defaults.BackColor; appearance.Options.UseBackColor = true; }
            if (!defaults.BorderColor.IsEmpty) { appearance.BorderColor = defaults.BorderColor; appearance.Options.UseBorderColor = true; }
            if (!defaults.BackColor2.IsEmpty) appearance.BackColor2 = defaults.BackColor2;
            appearance.GradientMode = defaults.GradientMode;
            if (defaults.Font != null) { appearance.Font = defaults.Font; appearance.Options.UseFont = true; }
        }
    }

    public partial class BaseAppearanceCollection
    {
        /// <summary>
        /// Does nothing, whereas DevExpress resets every appearance in the collection.
        /// </summary>
        public void Reset() { }
    }

    public partial class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
    }
}

namespace DevExpress.Utils.Drawing
{
    // Stand-in for DevExpress.Utils.Drawing.GraphicsCache: wraps a Graphics.
    public partial class GraphicsCache : IDisposable
    {
        public GraphicsCache(Graphics g) { Graphics = g; }
        public GraphicsCache(System.Windows.Forms.PaintEventArgs e) { Graphics = e.Graphics; }
        public Graphics Graphics { get; }
        public void FillRectangle(Brush brush, Rectangle r) { Graphics.FillRectangle(brush, r); }
        public void FillRectangle(Color color, Rectangle r) { using (var b = new SolidBrush(color)) Graphics.FillRectangle(b, r); }
        public void DrawRectangle(Pen pen, Rectangle r) { Graphics.DrawRectangle(pen, r); }
        public void DrawString(string text, Font font, Brush brush, Rectangle r, StringFormat format) { Graphics.DrawString(text, font, brush, r, format); }
        public void DrawImage(Image image, Rectangle r) { Graphics.DrawImage(image, r); }
        /// <summary>
        /// Each call gives a new brush, whereas the DevExpress cache keeps and reuses its brushes
        /// and pens and frees them on Dispose, which does nothing here.
        /// </summary>
        public Brush GetSolidBrush(Color color) { return new SolidBrush(color); }
        public Pen GetPen(Color color) { return new Pen(color); }
        public void Dispose() { }
    }
}
