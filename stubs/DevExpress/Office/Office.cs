// Stand-in for DevExpress.Office (DevExpress Office File API): document units and unit conversion.
namespace DevExpress.Office
{
    public enum DocumentUnit { Document, Inch, Millimeter, Centimeter, Point }
}

namespace DevExpress.Office.Utils
{
    /// <summary>Conversions to and from document units (1/300 inch).</summary>
    public static partial class Units
    {
        public static float InchesToDocumentsF(float value) { return value * 300f; }
        public static int InchesToDocuments(int value) { return value * 300; }
        public static float CentimetersToDocumentsF(float value) { return value * 300f / 2.54f; }
        public static float MillimetersToDocumentsF(float value) { return value * 30f / 2.54f; }
        public static float PointsToDocumentsF(float value) { return value * 300f / 72f; }
        public static float DocumentsToInchesF(float value) { return value / 300f; }
        public static float DocumentsToCentimetersF(float value) { return value * 2.54f / 300f; }
        public static float DocumentsToPointsF(float value) { return value * 72f / 300f; }
        public static float PixelsToDocumentsF(float value, float dpi) { return value * 300f / dpi; }
        public static int PixelsToDocuments(int value, float dpi) { return (int)(value * 300f / dpi); }
        public static float DocumentsToPixelsF(float value, float dpi) { return value * dpi / 300f; }
        public static int DocumentsToPixels(int value, float dpi) { return (int)(value * dpi / 300f); }
    }
}
