// Stand-in for the printing and export of DevExpress.XtraGrid views: writes the rows the view shows as text
// (tab or comma separated for xls/xlsx/csv, a plain table for html and a one-font PDF), prints them and previews them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    internal static class GridExporter
    {
        static List<string[]> Table(BaseView view)
        {
            var rows = new List<string[]>();
            var cv = view as ColumnView;
            if (cv == null) return rows;
            var columns = cv.VisibleColumns.Where(c => c.OptionsColumn.Printable != DevExpress.Utils.DefaultBoolean.False).ToList();
            rows.Add(columns.Select(c => c.GetCaption()).ToArray());
            for (int h = 0; h < cv.DataRowCount; h++)
                rows.Add(columns.Select(c => cv.GetRowCellDisplayText(h, c)).ToArray());
            return rows;
        }

        static string Quote(string s, string sep)
        {
            if (s.Contains(sep) || s.Contains("\"") || s.Contains("\n") || s.Contains("\r")) return "\"" + s.Replace("\"", "\"\"") + "\"";
            return s;
        }

        public static void ExportText(BaseView view, string filePath, string separator)
        {
            var sb = new StringBuilder();
            foreach (var r in Table(view)) sb.AppendLine(string.Join(separator, r.Select(s => Quote(s, separator))));
            File.WriteAllText(filePath, sb.ToString(), Encoding.UTF8);
        }

        public static void ExportHtml(BaseView view, string filePath)
        {
            var sb = new StringBuilder("<html><body><table border=\"1\">\n");
            bool head = true;
            foreach (var r in Table(view))
            {
                var tag = head ? "th" : "td";
                sb.Append("<tr>").Append(string.Concat(r.Select(s => "<" + tag + ">" + System.Net.WebUtility.HtmlEncode(s) + "</" + tag + ">"))).Append("</tr>\n");
                head = false;
            }
            sb.Append("</table></body></html>\n");
            File.WriteAllText(filePath, sb.ToString(), Encoding.UTF8);
        }

        static List<string> Lines(BaseView view)
        {
            var table = Table(view);
            if (table.Count == 0) return new List<string>();
            var widths = Enumerable.Range(0, table[0].Length).Select(i => table.Max(r => r[i].Length)).ToArray();
            return table.Select(r => string.Join("  ", r.Select((s, i) => s.PadRight(widths[i])))).ToList();
        }

        /// <summary>A minimal PDF 1.4 file: the rows as lines of Courier text, 60 lines a page.</summary>
        public static void ExportPdf(BaseView view, string filePath)
        {
            var lines = Lines(view);
            var pages = new List<List<string>>();
            for (int i = 0; i < Math.Max(1, lines.Count); i += 60) pages.Add(lines.Skip(i).Take(60).ToList());
            var objects = new List<string>();
            int pageCount = pages.Count;
            // 1 catalog, 2 pages, 3 font, then page/content pairs
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>");
            objects.Add("<< /Type /Pages /Kids [" + string.Join(" ", Enumerable.Range(0, pageCount).Select(i => (4 + i * 2) + " 0 R")) + "] /Count " + pageCount + " >>");
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier >>");
            foreach (var p in pages)
            {
                int contentId = objects.Count + 2;
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 842 595] /Resources << /Font << /F1 3 0 R >> >> /Contents " + contentId + " 0 R >>");
                var text = new StringBuilder("BT /F1 8 Tf 30 565 Td 9 TL\n");
                foreach (var l in p) text.Append("(" + l.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)") + ") '\n");
                text.Append("ET");
                var stream = text.ToString();
                objects.Add("<< /Length " + Encoding.ASCII.GetByteCount(stream) + " >>\nstream\n" + stream + "\nendstream");
            }
            var sb = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objects.Count; i++)
            {
                offsets.Add(Encoding.ASCII.GetByteCount(sb.ToString()));
                sb.Append((i + 1) + " 0 obj\n" + objects[i] + "\nendobj\n");
            }
            int xref = Encoding.ASCII.GetByteCount(sb.ToString());
            sb.Append("xref\n0 " + (objects.Count + 1) + "\n0000000000 65535 f \n");
            foreach (var o in offsets) sb.Append(o.ToString("D10") + " 00000 n \n");
            sb.Append("trailer\n<< /Size " + (objects.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            File.WriteAllBytes(filePath, Encoding.ASCII.GetBytes(sb.ToString()));
        }

        static PrintDocument Document(BaseView view)
        {
            var lines = Lines(view);
            int next = 0;
            var doc = new PrintDocument { DocumentName = view.ViewCaption ?? view.Name ?? "Grid" };
            doc.PrintPage += (s, e) =>
            {
                using (var font = new Font(FontFamily.GenericMonospace, 8f))
                {
                    float y = e.MarginBounds.Top, h = font.GetHeight(e.Graphics);
                    while (next < lines.Count && y + h <= e.MarginBounds.Bottom) { e.Graphics.DrawString(lines[next++], font, Brushes.Black, e.MarginBounds.Left, y); y += h; }
                    e.HasMorePages = next < lines.Count;
                    if (!e.HasMorePages) next = 0;
                }
            };
            return doc;
        }

        public static void Print(BaseView view) { using (var doc = Document(view)) doc.Print(); }

        public static void ShowPreview(BaseView view)
        {
            using (var doc = Document(view))
            using (var dlg = new PrintPreviewDialog { Document = doc })
                dlg.ShowDialog();
        }
    }
}
