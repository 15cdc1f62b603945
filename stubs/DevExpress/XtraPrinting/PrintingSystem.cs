// Stand-in for DevExpress.XtraPrinting.PrintingSystem (DevExpress Printing Library): holds the built pages, exports them,
// prints them and shows them in a plain preview window. Printing writes the pages' text to a file in the printer folder
// (environment variable DX_PRINTER_DIR, else <temp>/dx-printer), one file per print job.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting
{
    public partial class PrintDocumentEventArgs : EventArgs
    {
        public PrintDocumentEventArgs(PrintDocument printDocument) { PrintDocument = printDocument; }
        public PrintDocument PrintDocument { get; private set; }
    }

    public delegate void PrintDocumentEventHandler(object sender, PrintDocumentEventArgs e);

    public partial class LinkCollection : System.Collections.Generic.List<LinkBase>
    {
        public void AddRange(object[] links) { foreach (var l in links) { var link = l as LinkBase; if (link != null) Add(link); } }
    }

    public partial class PrintingSystemBase : Component
    {
        PageList _pages = new PageList();

        public PageList Pages { get { return _pages; } }
        /// <summary>The links that print into this printing system.</summary>
        public LinkCollection Links { get; } = new LinkCollection();
        public ExportOptions ExportOptions { get; } = new ExportOptions();
        public string DocumentName { get; set; } = "Document";
        public bool ShowMarginsWarning { get; set; }
        public bool ShowPrintStatusDialog { get; set; }

        public event PrintDocumentEventHandler StartPrint;
        public event EventHandler EndPrint;
        public event EventHandler AfterBuildPages;

        internal void SetPages(PageList pages)
        {
            _pages = pages ?? new PageList();
            AfterBuildPages?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>The pages' text, page by page, as the preview shows it.</summary>
        internal string PreviewText { get { return DocumentWriter.PreviewText(_pages); } }

        public void ExportToPdf(string path) { Export(path, s => ExportToPdf(s)); }
        /// <summary>
        /// The options argument is ignored in this stub, which writes the same PDF as the overload
        /// without options; DevExpress applies the given PDF export options.
        /// </summary>
        public void ExportToPdf(string path, PdfExportOptions options) { ExportToPdf(path); }
        public void ExportToPdf(Stream stream) { DocumentWriter.WritePdf(_pages, stream); }
        /// <summary>
        /// The options are dropped here as well and the stream gets the plain PDF, unlike
        /// DevExpress, which uses them for the stream export.
        /// </summary>
        public void ExportToPdf(Stream stream, PdfExportOptions options) { ExportToPdf(stream); }
        public void ExportToCsv(string path) { ExportToCsv(path, ExportOptions.Csv); }
        public void ExportToCsv(string path, CsvExportOptions options) { Export(path, s => DocumentWriter.WriteText(_pages, s, options)); }
        public void ExportToCsv(Stream stream) { DocumentWriter.WriteText(_pages, stream, ExportOptions.Csv); }
        public void ExportToCsv(Stream stream, CsvExportOptions options) { DocumentWriter.WriteText(_pages, stream, options); }
        public void ExportToText(string path) { ExportToText(path, ExportOptions.Text); }
        public void ExportToText(string path, TextExportOptions options) { Export(path, s => DocumentWriter.WriteText(_pages, s, options)); }
        public void ExportToText(Stream stream) { DocumentWriter.WriteText(_pages, stream, ExportOptions.Text); }
        public void ExportToXlsx(string path) { ExportToXlsx(path, ExportOptions.Xlsx); }
        public void ExportToXlsx(string path, XlsxExportOptions options) { Export(path, s => ExportToXlsx(s, options)); }
        public void ExportToXlsx(Stream stream) { ExportToXlsx(stream, ExportOptions.Xlsx); }
        public void ExportToXlsx(Stream stream, XlsxExportOptions options) { DocumentWriter.WriteXlsx(_pages, stream, options.SheetName); }
        public void ExportToXls(string path) { ExportToXls(path, ExportOptions.Xls); }
        public void ExportToXls(string path, XlsExportOptions options) { Export(path, s => ExportToXls(s, options)); }
        public void ExportToXls(Stream stream) { ExportToXls(stream, ExportOptions.Xls); }
        public void ExportToXls(Stream stream, XlsExportOptions options) { DocumentWriter.WriteXls(_pages, stream, options.SheetName); }
        public void ExportToHtml(string path) { Export(path, s => DocumentWriter.WriteHtml(_pages, s)); }
        public void ExportToHtml(Stream stream) { DocumentWriter.WriteHtml(_pages, stream); }
        public void ExportToRtf(string path) { Export(path, s => DocumentWriter.WriteRtf(_pages, s)); }
        public void ExportToRtf(Stream stream) { DocumentWriter.WriteRtf(_pages, stream); }
        public void ExportToImage(string path) { Export(path, s => ExportToImage(s, System.Drawing.Imaging.ImageFormat.Png)); }
        public void ExportToImage(Stream stream) { ExportToImage(stream, System.Drawing.Imaging.ImageFormat.Png); }
        public void ExportToImage(Stream stream, System.Drawing.Imaging.ImageFormat format)
        {
            if (_pages.Count == 0) return;
            using (var bmp = DocumentWriter.PageImage(_pages[0], _pages.Count)) bmp.Save(stream, format);
        }

        static void Export(string path, Action<Stream> write)
        {
            using (var fs = new FileStream(path, FileMode.Create, FileAccess.Write)) write(fs);
        }

        /// <summary>Prints the pages: StartPrint gets the print document, whose BeginPrint, PrintPage and EndPrint run as for a printer; the pages' text goes to a file in the printer folder.</summary>
        public void Print() { Print(null); }
        /// <summary>
        /// The printer name is never read: each job goes to the printer folder, whereas DevExpress
        /// sends the job to the named printer.
        /// </summary>
        public void Print(string printerName)
        {
            using (var doc = new FilePrintDocument(this))
            {
                doc.DocumentName = DocumentName;
                StartPrint?.Invoke(this, new PrintDocumentEventArgs(doc));
                doc.Run();
            }
            EndPrint?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>The print dialog of the stand-in printer: there is one printer, the printer folder, so printing starts at once.</summary>
        public DialogResult PrintDlg() { Print(); return DialogResult.OK; }

        /// <summary>The file the last print job wrote.</summary>
        public string LastPrintFile { get; internal set; }

        internal static string PrinterFolder
        {
            get
            {
                string dir = Environment.GetEnvironmentVariable("DX_PRINTER_DIR");
                if (string.IsNullOrEmpty(dir)) dir = Path.Combine(Path.GetTempPath(), "dx-printer");
                Directory.CreateDirectory(dir);
                return dir;
            }
        }

        sealed class FilePrintDocument : PrintDocument
        {
            readonly PrintingSystemBase _ps;
            public FilePrintDocument(PrintingSystemBase ps) { _ps = ps; }

            public void Run()
            {
                var pe = new PrintEventArgs();
                OnBeginPrint(pe);
                if (pe.Cancel) return;
                foreach (var page in _ps._pages)
                {
                    using (var bmp = new Bitmap(10, 10))
                    using (var g = Graphics.FromImage(bmp))
                    {
                        var bounds = new Rectangle(0, 0, (int)page.PageSize.Width, (int)page.PageSize.Height);
                        var margins = new Rectangle(page.Margins.Left, page.Margins.Top, bounds.Width - page.Margins.Left - page.Margins.Right, bounds.Height - page.Margins.Top - page.Margins.Bottom);
                        var ppe = new PrintPageEventArgs(g, margins, bounds, new PageSettings());
                        OnPrintPage(ppe);
                        if (ppe.Cancel) return;
                    }
                }
                string safe = string.Concat((DocumentName ?? "Document").Split(Path.GetInvalidFileNameChars()));
                string file = Path.Combine(PrinterFolder, string.Format("{0}-{1:yyyyMMdd-HHmmss-fff}.txt", safe.Length == 0 ? "Document" : safe, DateTime.Now));
                File.WriteAllText(file, DocumentWriter.Text(_ps._pages, "\t", false));
                _ps.LastPrintFile = file;
                OnEndPrint(pe);
            }
        }

        /// <summary>Shows the pages in a plain preview window; modal when asked.</summary>
        internal Form ShowPreview(IWin32Window owner, bool modal)
        {
            var form = new PrintPreviewFormStub(this);
            if (modal) { form.ShowDialog(owner); return form; }
            if (owner != null) form.Show(owner); else form.Show();
            return form;
        }
    }

    public partial class PrintingSystem : PrintingSystemBase
    {
        public PrintingSystem() { }
        public PrintingSystem(IContainer container) { if (container != null) container.Add(this); }
    }

    /// <summary>The preview window: the pages' text, a Print button (to the printer folder) and Close.</summary>
    public partial class PrintPreviewFormStub : Form
    {
        public PrintPreviewFormStub(PrintingSystemBase ps)
        {
            PrintingSystem = ps;
            Text = "Print Preview - " + ps.DocumentName;
            Width = 900; Height = 700;
            Body = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, WordWrap = false, Dock = DockStyle.Fill, Font = new Font(FontFamily.GenericMonospace, 9f), Text = ps.PreviewText };
            var bar = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 32 };
            var print = new Button { Text = "Print" };
            print.Click += (s, e) => ps.Print();
            var close = new Button { Text = "Close", DialogResult = DialogResult.Cancel };
            close.Click += (s, e) => Close();
            bar.Controls.Add(print); bar.Controls.Add(close);
            Controls.Add(Body); Controls.Add(bar);
            CancelButton = close;
        }
        public PrintingSystemBase PrintingSystem { get; private set; }
        public TextBox Body { get; private set; }
    }
}
