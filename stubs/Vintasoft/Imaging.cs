// Stand-in for Vintasoft.Imaging, .Imaging.Codecs and .Imaging.Print (VintaSoft imaging SDK),
// on System.Drawing: an image loads from a file, is edited and saved in the format its
// encoder names, and prints scaled to the page. The registration calls are accepted.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;

namespace Vintasoft.Imaging
{
    public enum ImageSizeMode { Normal, Stretch, Center, Zoom, BestFit, PixelToPixel }

    /// <summary>Licence registration of the imaging and annotation parts: accepted and remembered.</summary>
    public static class ImagingGlobalSettings
    {
        public static string ServerName { get; set; } = "";
        public static bool IsImagingRegistered { get; private set; }
        public static bool IsAnnotationRegistered { get; private set; }
        public static void RegisterImaging(string user, string email, string registrationCode) => IsImagingRegistered = true;
        public static void RegisterAnnotation(string registrationCode) => IsAnnotationRegistered = true;
    }

    /// <summary>An image held in memory (the file is not kept open).</summary>
    public class VintasoftImage : IDisposable
    {
        public VintasoftImage(string fileName)
        {
            using (var stream = new MemoryStream(File.ReadAllBytes(fileName)))
            using (var loaded = Image.FromStream(stream))
                Bitmap = new Bitmap(loaded);
            SourceFileName = fileName;
        }

        public VintasoftImage(Bitmap bitmap) { Bitmap = new Bitmap(bitmap); }

        public Bitmap Bitmap { get; private set; }
        public string SourceFileName { get; }
        public int Width => Bitmap.Width;
        public int Height => Bitmap.Height;

        /// <summary>True once the pixels were changed (annotations merged) since loading or saving.</summary>
        public bool IsChanged { get; internal set; }

        public Bitmap GetAsBitmap() => new Bitmap(Bitmap);

        public void Save(string fileName, Codecs.EncoderBase encoder)
        {
            Bitmap.Save(fileName, encoder.Format);
            IsChanged = false;
        }

        public void Save(string fileName) => Save(fileName, Codecs.AvailableEncoders.CreateEncoder(fileName));

        public void Dispose() { Bitmap?.Dispose(); Bitmap = null; }
    }
}

namespace Vintasoft.Imaging.Codecs
{
    /// <summary>Writes an image in one file format.</summary>
    public class EncoderBase
    {
        internal EncoderBase(string name, ImageFormat format) { Name = name; Format = format; }
        public string Name { get; }
        public ImageFormat Format { get; }
    }

    public static class AvailableEncoders
    {
        /// <summary>The encoder for the format a file name's extension names.</summary>
        public static EncoderBase CreateEncoder(string fileName)
        {
            switch (Path.GetExtension(fileName ?? "").ToLowerInvariant())
            {
                case ".jpg": case ".jpeg": return new EncoderBase("Jpeg", ImageFormat.Jpeg);
                case ".bmp": return new EncoderBase("Bmp", ImageFormat.Bmp);
                case ".gif": return new EncoderBase("Gif", ImageFormat.Gif);
                case ".tif": case ".tiff": return new EncoderBase("Tiff", ImageFormat.Tiff);
                case ".png": return new EncoderBase("Png", ImageFormat.Png);
                default: throw new NotSupportedException("No encoder for " + Path.GetFileName(fileName));
            }
        }
    }
}

namespace Vintasoft.Imaging.Print
{
    public enum PrintScaleMode { None, BestFit, CropToPageSize, FitToPage }

    public class PrintImageEventArgs : EventArgs
    {
        public VintasoftImage Image { get; set; }
        public bool HasMoreImages { get; set; }
    }

    /// <summary>Prints the image its PrintImage handler gives, one a page, scaled by PrintScaleMode.</summary>
    public class ImagePrintDocument : PrintDocument
    {
        public event EventHandler<PrintImageEventArgs> PrintImage;
        public bool Center { get; set; }
        public int ImageMargin { get; set; }
        public PrintScaleMode PrintScaleMode { get; set; } = PrintScaleMode.BestFit;

        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            var args = new PrintImageEventArgs();
            PrintImage?.Invoke(this, args);
            e.HasMorePages = args.HasMoreImages;
            if (args.Image?.Bitmap == null) return;
            var area = Rectangle.Inflate(e.MarginBounds, -ImageMargin, -ImageMargin);
            var size = args.Image.Bitmap.Size;
            if (PrintScaleMode != PrintScaleMode.None && PrintScaleMode != PrintScaleMode.CropToPageSize)
            {
                var scale = Math.Min((float)area.Width / size.Width, (float)area.Height / size.Height);
                if (PrintScaleMode == PrintScaleMode.FitToPage || scale < 1) size = new Size((int)(size.Width * scale), (int)(size.Height * scale));
            }
            var x = Center ? area.Left + (area.Width - size.Width) / 2 : area.Left;
            var y = Center ? area.Top + (area.Height - size.Height) / 2 : area.Top;
            e.Graphics.DrawImage(args.Image.Bitmap, new Rectangle(x, y, size.Width, size.Height));
        }
    }
}
