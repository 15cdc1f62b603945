// Stand-in for Vintasoft.Annotation (VintaSoft annotation SDK): a viewer control that shows
// an image with line, arrow, ellipse, rectangle and text annotations kept on it and drawn
// plainly. BuildAnnotation arms the viewer: the next mouse press and release give the
// annotation's two points. MergeImageWithAnnotations burns them into the image's pixels.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using Vintasoft.Imaging;

namespace Vintasoft.Annotation
{
    public enum LineCapStyles { None, Arrow, FilledArrow, Circle, Square }

    public class LineCap
    {
        public LineCapStyles Style { get; set; }
    }

    /// <summary>The outline an annotation is drawn with.</summary>
    public class AnnotationPen
    {
        public float Width { get; set; } = 1;
        public Color Color { get; set; } = Color.Black;
        public LineCap StartCap { get; set; } = new LineCap();
        public LineCap EndCap { get; set; } = new LineCap();

        internal AnnotationPen Copy() => new AnnotationPen
        {
            Width = Width, Color = Color, StartCap = new LineCap { Style = StartCap.Style }, EndCap = new LineCap { Style = EndCap.Style }
        };

        internal Pen CreatePen(float scale)
        {
            var pen = new Pen(Color, Math.Max(1f, Width * scale));
            if (EndCap.Style == LineCapStyles.Arrow || EndCap.Style == LineCapStyles.FilledArrow)
                pen.CustomEndCap = new AdjustableArrowCap(3, 3, EndCap.Style == LineCapStyles.FilledArrow);
            if (StartCap.Style == LineCapStyles.Arrow || StartCap.Style == LineCapStyles.FilledArrow)
                pen.CustomStartCap = new AdjustableArrowCap(3, 3, StartCap.Style == LineCapStyles.FilledArrow);
            return pen;
        }
    }

    public abstract class AnnotationBase : ICloneable
    {
        public AnnotationPen Outline { get; set; } = new AnnotationPen();
        public Color BackColor { get; set; } = Color.Transparent;
        public int ZOrder { get; set; }

        /// <summary>The first and second point, in image pixels.</summary>
        public PointF StartPoint { get; set; }
        public PointF EndPoint { get; set; }

        internal RectangleF Bounds => RectangleF.FromLTRB(Math.Min(StartPoint.X, EndPoint.X), Math.Min(StartPoint.Y, EndPoint.Y),
            Math.Max(StartPoint.X, EndPoint.X), Math.Max(StartPoint.Y, EndPoint.Y));

        /// <summary>Draws the annotation; transform maps image pixels to the surface, scale is its zoom.</summary>
        internal abstract void Draw(Graphics g, float scale);

        public virtual object Clone()
        {
            var copy = (AnnotationBase)MemberwiseClone();
            copy.Outline = Outline.Copy();
            return copy;
        }
    }

    public class LineAnnotation : AnnotationBase
    {
        internal override void Draw(Graphics g, float scale)
        {
            using (var pen = Outline.CreatePen(scale)) g.DrawLine(pen, StartPoint, EndPoint);
        }
    }

    public class RectangleAnnotation : AnnotationBase
    {
        /// <summary>Keeps width and height equal (a square).</summary>
        public bool Symmetry { get; set; }
        internal RectangleF Shape
        {
            get
            {
                var b = Bounds;
                if (!Symmetry) return b;
                var side = Math.Max(b.Width, b.Height);
                return new RectangleF(b.X, b.Y, side, side);
            }
        }
        internal override void Draw(Graphics g, float scale)
        {
            var r = Shape;
            if (BackColor.A > 0) using (var brush = new SolidBrush(BackColor)) g.FillRectangle(brush, r);
            using (var pen = Outline.CreatePen(scale)) g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height);
        }
    }

    public class EllipseAnnotation : RectangleAnnotation
    {
        internal override void Draw(Graphics g, float scale)
        {
            var r = Shape;
            if (BackColor.A > 0) using (var brush = new SolidBrush(BackColor)) g.FillEllipse(brush, r);
            using (var pen = Outline.CreatePen(scale)) g.DrawEllipse(pen, r);
        }
    }

    public class TextAnnotation : RectangleAnnotation
    {
        public string Text { get; set; } = "";
        public Font Font { get; set; } = new Font(FontFamily.GenericSansSerif, 12);
        public Color ForeColor { get; set; } = Color.Black;
        /// <summary>The font size is in image pixels (it grows with the image) rather than in screen points.</summary>
        public bool FontSizeDependsImageResolution { get; set; }

        internal override void Draw(Graphics g, float scale)
        {
            base.Draw(g, scale);
            var size = FontSizeDependsImageResolution ? Font.Size : Font.Size / Math.Max(scale, 0.01f);
            using (var font = new Font(Font.FontFamily, Math.Max(1f, size), Font.Style))
            using (var brush = new SolidBrush(ForeColor))
                g.DrawString(Text, font, brush, Shape);
        }
    }

    /// <summary>Look of the rotation handle (kept for the designer).</summary>
    public class RotationAssistant
    {
        public Color BackColor { get; set; }
        public Color SegmentBorderColor { get; set; }
    }

    /// <summary>The annotations of each image the viewer shows.</summary>
    public class AnnotationDataController
    {
        private readonly AnnotationViewer _viewer;
        private readonly Dictionary<VintasoftImage, List<AnnotationBase>> _annotations = new Dictionary<VintasoftImage, List<AnnotationBase>>();

        internal AnnotationDataController(AnnotationViewer viewer) { _viewer = viewer; }

        public List<AnnotationBase> GetAnnotations(VintasoftImage image)
        {
            if (image == null) return new List<AnnotationBase>();
            if (!_annotations.TryGetValue(image, out var list)) _annotations[image] = list = new List<AnnotationBase>();
            return list;
        }

        /// <summary>Burns the annotations of the viewer's image (index 0: the one shown) into its pixels and drops them.</summary>
        public void MergeImageWithAnnotations(int index)
        {
            var image = _viewer.Image;
            // Only index 0, the image shown, is accepted here; the real controller merges the
            // annotations of the image at any index of the viewer's images.
            if (index != 0 || image == null) throw new ArgumentOutOfRangeException(nameof(index));
            var list = GetAnnotations(image);
            if (list.Count == 0) return;
            using (var g = Graphics.FromImage(image.Bitmap))
            {
                g.SmoothingMode = SmoothingMode.AntiAlias;
                foreach (var a in list.OrderBy(a => a.ZOrder)) a.Draw(g, 1f);
            }
            list.Clear();
            image.IsChanged = true;
            _viewer.Invalidate();
        }
    }

    /// <summary>Shows an image with its annotations; the user draws the annotation BuildAnnotation gives.</summary>
    public partial class AnnotationViewer : ScrollableControl
    {
        private VintasoftImage _image;
        private AnnotationBase _building;
        private bool _pressed;

        public AnnotationViewer()
        {
            DoubleBuffered = true;
            Annotations = new AnnotationDataController(this);
        }

        public AnnotationDataController Annotations { get; }
        public ImageSizeMode SizeMode { get; set; } = ImageSizeMode.Zoom;
        /// <summary>
        /// AnnotationsBoundingRect, IsAnnotationsBoundingRectEnabled, MaxThreadsForRendering,
        /// RotationAssistant, SelectedAnnotation and VisualTool are only stored in this stub, and
        /// nothing here reads them. Unlike in the real viewer, they don't limit where annotations
        /// go, change rendering, show a selection or choose the mouse tool.
        /// </summary>
        public Rectangle AnnotationsBoundingRect { get; set; }
        public bool IsAnnotationsBoundingRectEnabled { get; set; }
        public int MaxThreadsForRendering { get; set; }
        public RotationAssistant RotationAssistant { get; set; }
        public AnnotationBase SelectedAnnotation { get; set; }
        /// <summary>The tool the mouse works with; Nothing is plain selection.</summary>
        public object VisualTool { get; set; }

        public VintasoftImage Image
        {
            get => _image;
            set { _image = value; _building = null; Invalidate(); }
        }

        /// <summary>Arms the viewer: the next press and release of the mouse place this annotation on the image.</summary>
        public void BuildAnnotation(AnnotationBase annotation)
        {
            if (_image == null) throw new InvalidOperationException("No image is shown.");
            _building = annotation;
        }

        private float Scale(out PointF origin)
        {
            origin = PointF.Empty;
            if (_image == null) return 1f;
            var scale = 1f;
            if (SizeMode == ImageSizeMode.Zoom || SizeMode == ImageSizeMode.BestFit || SizeMode == ImageSizeMode.Stretch)
                scale = Math.Min((float)ClientSize.Width / _image.Width, (float)ClientSize.Height / _image.Height);
            origin = new PointF((ClientSize.Width - _image.Width * scale) / 2, (ClientSize.Height - _image.Height * scale) / 2);
            return scale > 0 ? scale : 1f;
        }

        private PointF ToImage(Point p)
        {
            var scale = Scale(out var origin);
            return new PointF((p.X - origin.X) / scale, (p.Y - origin.Y) / scale);
        }

        /// <summary>
        /// The mouse only places an annotation that BuildAnnotation has armed. In the real viewer
        /// placed annotations can be selected, moved and resized with the mouse, but nothing here
        /// edits an annotation once OnMouseUp has added it.
        /// </summary>
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (_building == null || e.Button != MouseButtons.Left) return;
            _building.StartPoint = _building.EndPoint = ToImage(e.Location);
            _pressed = true;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!_pressed || _building == null) return;
            _building.EndPoint = ToImage(e.Location);
            Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (!_pressed || _building == null) return;
            _pressed = false;
            _building.EndPoint = ToImage(e.Location);
            Annotations.GetAnnotations(_image).Add(_building);
            SelectedAnnotation = _building;
            _building = null;
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (_image?.Bitmap == null) return;
            var scale = Scale(out var origin);
            var g = e.Graphics;
            g.DrawImage(_image.Bitmap, origin.X, origin.Y, _image.Width * scale, _image.Height * scale);
            var state = g.Save();
            g.TranslateTransform(origin.X, origin.Y);
            g.ScaleTransform(scale, scale);
            g.SmoothingMode = SmoothingMode.AntiAlias;
            foreach (var a in Annotations.GetAnnotations(_image).OrderBy(a => a.ZOrder)) a.Draw(g, 1f);
            if (_pressed && _building != null) _building.Draw(g, 1f);
            g.Restore(state);
        }
    }
}
