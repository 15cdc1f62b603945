// Stand-in for DevExpress.Office.Utils.Units: point and rectangle conversions between pixels and documents.
using System.Drawing;

namespace DevExpress.Office.Utils
{
    public static partial class Units
    {
        public static Point PixelsToDocuments(Point point, float dpiX, float dpiY) { return new Point(PixelsToDocuments(point.X, dpiX), PixelsToDocuments(point.Y, dpiY)); }
        public static Rectangle DocumentsToPixels(Rectangle rect, float dpiX, float dpiY)
        {
            return new Rectangle(DocumentsToPixels(rect.X, dpiX), DocumentsToPixels(rect.Y, dpiY), DocumentsToPixels(rect.Width, dpiX), DocumentsToPixels(rect.Height, dpiY));
        }
    }
}
