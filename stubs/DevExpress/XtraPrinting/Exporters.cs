// Stand-in for the DevExpress Printing Library's exporters: writes a document's pages as text, CSV, PDF (through PDFsharp),
// XLSX/XLS, HTML, RTF and images. Each brick's text is written at its place; lines are the bricks that share a top.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Security;
using System.Text;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace DevExpress.XtraPrinting
{
    internal static class DocumentWriter
    {
        /// <summary>The lines of a page: visible bricks grouped by their top, each line's cells ordered left to right.</summary>
        public static List<List<string>> Lines(Page page, int pageCount)
        {
            return page.Bricks.Where(b => b.Visible && !(b is ImageBrick))
                .GroupBy(b => (int)Math.Round(b.Rect.Top))
                .OrderBy(g => g.Key)
                .Select(g => g.OrderBy(b => b.Rect.Left).Select(b => b.GetText(page.Index + 1, pageCount)).ToList())
                .Where(l => l.Any(t => t.Length > 0))
                .ToList();
        }

        public static List<List<string>> AllLines(PageList pages)
        {
            return pages.SelectMany(p => Lines(p, pages.Count)).ToList();
        }

        public static string Text(PageList pages, string separator, bool quote)
        {
            var sb = new StringBuilder();
            foreach (var line in AllLines(pages))
                sb.Append(string.Join(separator, line.Select(c => quote && (c.Contains(separator) || c.Contains("\"") || c.Contains("\n")) ? "\"" + c.Replace("\"", "\"\"") + "\"" : c))).Append("\r\n");
            return sb.ToString();
        }

        /// <summary>The page text as the preview window shows it.</summary>
        public static string PreviewText(PageList pages)
        {
            var sb = new StringBuilder();
            foreach (var p in pages)
            {
                sb.AppendFormat("---------------- Page {0} of {1} ----------------\r\n", p.Index + 1, pages.Count);
                foreach (var line in Lines(p, pages.Count)) sb.Append(string.Join("    ", line.Where(c => c.Length > 0))).Append("\r\n");
            }
            return sb.ToString();
        }

        public static void WriteText(PageList pages, Stream stream, TextExportOptionsBase options)
        {
            var bytes = (options.Encoding ?? Encoding.UTF8).GetBytes(Text(pages, options.Separator ?? "\t", options.QuoteStringsWithSeparators));
            stream.Write(bytes, 0, bytes.Length);
        }

        // PDF through PDFsharp: standard text, WinAnsi encoded and uncompressed so the words stay readable in the file.
        public static void WritePdf(PageList pages, Stream stream)
        {
            FontResolver.Install();
            var doc = new PdfDocument();
            doc.Options.CompressContentStreams = false;
            doc.Options.NoCompression = true;
            var opts = new XPdfFontOptions(PdfFontEncoding.WinAnsi);
            foreach (var page in pages)
            {
                var pp = doc.AddPage();
                pp.Width = XUnit.FromPoint(page.PageSize.Width * 0.72);
                pp.Height = XUnit.FromPoint(page.PageSize.Height * 0.72);
                using (var g = XGraphics.FromPdfPage(pp))
                {
                    foreach (var b in page.Bricks.Where(x => x.Visible))
                    {
                        var r = new XRect(b.Rect.X * 0.72, b.Rect.Y * 0.72, b.Rect.Width * 0.72, b.Rect.Height * 0.72);
                        var ib = b as ImageBrick;
                        if (ib != null && ib.Image != null)
                        {
                            using (var ms = new MemoryStream())
                            {
                                ib.Image.Save(ms, ImageFormat.Png);
                                ms.Position = 0;
                                using (var xi = XImage.FromStream(ms)) g.DrawImage(xi, r);
                            }
                            continue;
                        }
                        var tb = b as TextBrick;
                        string text = b.GetText(page.Index + 1, pages.Count);
                        if (tb == null || text.Length == 0) continue;
                        var f = tb.Font ?? new Font("Tahoma", 8.25f);
                        var xs = (f.Style & FontStyle.Bold) != 0 ? XFontStyleEx.Bold : XFontStyleEx.Regular;
                        var xf = new XFont(f.Name, Math.Max(1, f.SizeInPoints), xs, opts);
                        var brush = new XSolidBrush(XColor.FromArgb(tb.ForeColor.A == 0 ? 255 : tb.ForeColor.A, tb.ForeColor.R, tb.ForeColor.G, tb.ForeColor.B));
                        double lineH = xf.GetHeight();
                        double y = r.Y;
                        foreach (var line in text.Replace("\r\n", "\n").Split('\n'))
                        {
                            double w = g.MeasureString(line, xf).Width;
                            double x = r.X;
                            if (r.Width > 0 && tb.Alignment == BrickAlignment.Far) x = r.Right - w;
                            else if (r.Width > 0 && tb.Alignment == BrickAlignment.Center) x = r.X + (r.Width - w) / 2;
                            else if (r.Width == 0 && tb.Alignment == BrickAlignment.Far) x = page.PageSize.Width * 0.72 - page.Margins.Right * 0.72 - w;
                            g.DrawString(line, xf, brush, new XPoint(x, y + xf.GetHeight() * 0.8));
                            y += lineH;
                        }
                    }
                }
            }
            if (doc.PageCount == 0) doc.AddPage();
            doc.Save(stream, false);
        }

        public static void WriteXlsx(PageList pages, Stream stream, string sheetName)
        {
            var rows = AllLines(pages);
            using (var zip = new ZipArchive(stream, ZipArchiveMode.Create, true))
            {
                Entry(zip, "[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\"><Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/><Override PartName=\"/xl/workbook.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml\"/><Override PartName=\"/xl/worksheets/sheet1.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml\"/></Types>");
                Entry(zip, "_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"xl/workbook.xml\"/></Relationships>");
                Entry(zip, "xl/workbook.xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><workbook xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\" xmlns:r=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships\"><sheets><sheet name=\"" + SecurityElement.Escape(string.IsNullOrEmpty(sheetName) ? "Sheet" : sheetName) + "\" sheetId=\"1\" r:id=\"rId1\"/></sheets></workbook>");
                Entry(zip, "xl/_rels/workbook.xml.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet\" Target=\"worksheets/sheet1.xml\"/></Relationships>");
                var sb = new StringBuilder("<?xml version=\"1.0\" encoding=\"UTF-8\"?><worksheet xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\"><sheetData>");
                for (int r = 0; r < rows.Count; r++)
                {
                    sb.AppendFormat("<row r=\"{0}\">", r + 1);
                    for (int c = 0; c < rows[r].Count; c++)
                        sb.AppendFormat("<c r=\"{0}{1}\" t=\"inlineStr\"><is><t xml:space=\"preserve\">{2}</t></is></c>", Column(c), r + 1, SecurityElement.Escape(rows[r][c]));
                    sb.Append("</row>");
                }
                sb.Append("</sheetData></worksheet>");
                Entry(zip, "xl/worksheets/sheet1.xml", sb.ToString());
            }
        }

        // XLS as SpreadsheetML 2003, which spreadsheet programs open.
        public static void WriteXls(PageList pages, Stream stream, string sheetName)
        {
            var sb = new StringBuilder("<?xml version=\"1.0\"?><?mso-application progid=\"Excel.Sheet\"?><Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">");
            sb.AppendFormat("<Worksheet ss:Name=\"{0}\"><Table>", SecurityElement.Escape(string.IsNullOrEmpty(sheetName) ? "Sheet" : sheetName));
            foreach (var row in AllLines(pages))
                sb.Append("<Row>").Append(string.Concat(row.Select(c => "<Cell><Data ss:Type=\"String\">" + SecurityElement.Escape(c) + "</Data></Cell>"))).Append("</Row>");
            sb.Append("</Table></Worksheet></Workbook>");
            var bytes = Encoding.UTF8.GetBytes(sb.ToString());
            stream.Write(bytes, 0, bytes.Length);
        }

        public static void WriteHtml(PageList pages, Stream stream)
        {
            var sb = new StringBuilder("<html><body><table>");
            foreach (var row in AllLines(pages))
                sb.Append("<tr>").Append(string.Concat(row.Select(c => "<td>" + SecurityElement.Escape(c) + "</td>"))).Append("</tr>");
            sb.Append("</table></body></html>");
            var bytes = Encoding.UTF8.GetBytes(sb.ToString());
            stream.Write(bytes, 0, bytes.Length);
        }

        public static void WriteRtf(PageList pages, Stream stream)
        {
            var sb = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Tahoma;}}\f0\fs18 ");
            foreach (var row in AllLines(pages)) sb.Append(RtfEscape(string.Join("\t", row))).Append(@"\par ");
            sb.Append("}");
            var bytes = Encoding.ASCII.GetBytes(sb.ToString());
            stream.Write(bytes, 0, bytes.Length);
        }

        internal static string RtfEscape(string s)
        {
            var sb = new StringBuilder();
            foreach (char ch in s)
            {
                if (ch == '\\' || ch == '{' || ch == '}') sb.Append('\\').Append(ch);
                else if (ch == '\t') sb.Append(@"\tab ");
                else if (ch == '\n') sb.Append(@"\line ");
                else if (ch == '\r') { }
                else if (ch > 127) sb.Append(@"\u").Append((int)ch).Append('?');
                else sb.Append(ch);
            }
            return sb.ToString();
        }

        /// <summary>Draws a page on a bitmap (100 dots per inch).</summary>
        public static Bitmap PageImage(Page page, int pageCount)
        {
            var bmp = new Bitmap(Math.Max(1, (int)page.PageSize.Width), Math.Max(1, (int)page.PageSize.Height));
            using (var g = Graphics.FromImage(bmp))
            {
                g.Clear(Color.White);
                DrawPage(g, page, pageCount);
            }
            return bmp;
        }

        /// <summary>Draws a page's bricks on a surface whose unit is a hundredth of an inch.</summary>
        public static void DrawPage(Graphics g, Page page, int pageCount)
        {
            foreach (var b in page.Bricks.Where(x => x.Visible))
            {
                var ib = b as ImageBrick;
                if (ib != null && ib.Image != null) { g.DrawImage(ib.Image, b.Rect); continue; }
                var tb = b as TextBrick;
                if (tb == null) continue;
                using (var brush = new SolidBrush(tb.ForeColor.A == 0 ? Color.Black : tb.ForeColor))
                using (var sf = new StringFormat { Alignment = tb.Alignment == BrickAlignment.Far ? StringAlignment.Far : tb.Alignment == BrickAlignment.Center ? StringAlignment.Center : StringAlignment.Near })
                {
                    var f = tb.Font ?? SystemFonts.DefaultFont;
                    var r = b.Rect.Width > 0 ? b.Rect : new RectangleF(page.Margins.Left, b.Rect.Y, page.PageSize.Width - page.Margins.Left - page.Margins.Right, Math.Max(b.Rect.Height, f.Height));
                    g.DrawString(b.GetText(page.Index + 1, pageCount), f, brush, r, sf);
                }
            }
        }

        static void Entry(ZipArchive zip, string name, string content)
        {
            using (var w = new StreamWriter(zip.CreateEntry(name).Open(), new UTF8Encoding(false))) w.Write(content);
        }

        static string Column(int c)
        {
            string s = "";
            for (c++; c > 0; c = (c - 1) / 26) s = (char)('A' + (c - 1) % 26) + s;
            return s;
        }

        /// <summary>Gives PDFsharp a TrueType font from the machine (Windows fonts folder or the system font folders).</summary>
        sealed class FontResolver : IFontResolver
        {
            static readonly object Gate = new object();
            static string _regular, _bold;

            public static void Install()
            {
                lock (Gate)
                {
                    if (GlobalFontSettings.FontResolver != null) return;
                    var dirs = new[] { Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts", "/Library/Fonts" };
                    var files = dirs.Where(d => !string.IsNullOrEmpty(d) && Directory.Exists(d)).SelectMany(d => Directory.GetFiles(d, "*.ttf", SearchOption.AllDirectories)).ToList();
                    Func<string[], string> pick = names => names.Select(n => files.FirstOrDefault(f => Path.GetFileName(f).Equals(n, StringComparison.OrdinalIgnoreCase))).FirstOrDefault(f => f != null);
                    _regular = pick(new[] { "arial.ttf", "tahoma.ttf", "DejaVuSans.ttf", "LiberationSans-Regular.ttf" }) ?? files.FirstOrDefault();
                    _bold = pick(new[] { "arialbd.ttf", "tahomabd.ttf", "DejaVuSans-Bold.ttf", "LiberationSans-Bold.ttf" }) ?? _regular;
                    if (_regular == null) throw new InvalidOperationException("No TrueType font found for PDF export.");
                    GlobalFontSettings.FontResolver = new FontResolver();
                }
            }

            public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic) { return new FontResolverInfo(bold ? "stub-bold" : "stub-regular"); }
            public byte[] GetFont(string faceName) { return File.ReadAllBytes(faceName == "stub-bold" ? _bold : _regular); }
        }
    }
}
