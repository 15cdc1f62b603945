// Stand-in for DevExpress.XtraPdfViewer.PdfViewer (DevExpress PDF viewer control): a plain panel that opens the
// PDF with PDFsharp and lists its file name, page count and form field values instead of drawing the pages.
using System;
using System.IO;
using System.Windows.Forms;
using PdfSharp.Pdf.IO;

namespace DevExpress.XtraPdfViewer
{
    public partial class PdfViewer : UserControl
    {
        private readonly ListBox _lines = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };

        public PdfViewer() { Controls.Add(_lines); }

        public string DocumentFilePath { get; private set; }
        public int PageCount { get; private set; }

        public void LoadDocument(string path)
        {
            if (!File.Exists(path)) throw new FileNotFoundException("PDF file not found", path);
            using (var doc = PdfReader.Open(path, PdfDocumentOpenMode.Import))
            {
                PageCount = doc.PageCount;
            }
            DocumentFilePath = path;
            _lines.Items.Clear();
            _lines.Items.Add(Path.GetFileName(path));
            _lines.Items.Add("Pages: " + PageCount);
            var processor = new DevExpress.Pdf.PdfDocumentProcessor();
            processor.LoadDocument(path);
            var data = processor.GetFormData();
            foreach (var name in data.GetFieldNames()) _lines.Items.Add(name + ": " + data[name].Value);
            processor.Dispose();
        }

        public void CloseDocument()
        {
            DocumentFilePath = null;
            PageCount = 0;
            _lines.Items.Clear();
        }
    }
}
