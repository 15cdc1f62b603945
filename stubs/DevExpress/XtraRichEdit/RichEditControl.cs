// Stand-in for DevExpress.XtraRichEdit.RichEditControl and RichEditDocumentServer (DevExpress Rich Text Editor):
// a RichTextBox with the document API, loading and saving .rtf, plain text, HTML (as text) and .doc/.docx
// (plain text fallback: saved as text; loaded as RTF, the text of a .docx package, or text), printing through the
// printing system stand-in and exporting PDF.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.Office;
using DevExpress.XtraRichEdit.API.Native;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.XtraRichEdit
{
    /// <summary>
    /// These types imitate the DevExpress rich text editor on top of a WinForms RichTextBox, which
    /// holds the only content. RichEditControlCore does the loading, saving, HTML conversion and
    /// printing for both RichEditControl and the windowless RichEditDocumentServer. The control
    /// also tracks Modified, raises change and load events, and resolves services from its own
    /// container. Unlike DevExpress, which keeps formatting, tables and sections in its own model
    /// for every format, this stub keeps formatting only through RTF and reduces HTML, .doc and
    /// .docx to plain text.
    /// </summary>
    public enum DocumentFormat { Undefined, PlainText, Rtf, Html, OpenXml, Mht, WordML, OpenDocument, ePub, Doc }
    public enum RichEditViewType { Simple, Draft, PrintLayout }
    public enum RichEditRulerVisibility { Auto, Visible, Hidden }
    public enum RichEditScrollbarVisibility { Auto, Visible, Hidden }
    public enum DocumentLayoutUnit { Document, Twip, Pixel }

    public interface IRichEditControl
    {
        Document Document { get; }
    }

    public partial class DocumentSaveOptions
    {
        public string CurrentFileName { get; set; } = string.Empty;
        public DocumentFormat CurrentFormat { get; set; }
        public string DefaultFileName { get; set; } = "Document";
        public DocumentFormat DefaultFormat { get; set; } = DocumentFormat.Rtf;
    }

    public partial class RulerOptions { public RichEditRulerVisibility Visibility { get; set; } }
    public partial class ScrollbarOptions { public RichEditScrollbarVisibility Visibility { get; set; } }
    public partial class SpellCheckerOptions { public bool AutoDetectDocumentCulture { get; set; } = true; }
    public partial class RtfExportOptions { public bool ExportTheme { get; set; } }
    public partial class ExportOptions { public RtfExportOptions Rtf { get; } = new RtfExportOptions(); }

    public partial class RichEditControlOptions
    {
        public DocumentSaveOptions DocumentSaveOptions { get; } = new DocumentSaveOptions();
        public RulerOptions HorizontalRuler { get; } = new RulerOptions();
        public RulerOptions VerticalRuler { get; } = new RulerOptions();
        public ScrollbarOptions HorizontalScrollbar { get; } = new ScrollbarOptions();
        public ScrollbarOptions VerticalScrollbar { get; } = new ScrollbarOptions();
        public SpellCheckerOptions SpellChecker { get; } = new SpellCheckerOptions();
        public ExportOptions Export { get; } = new ExportOptions();
    }

    public partial class RichEditView { public Padding Padding { get; set; } }

    public partial class RichEditAppearanceCollection { public DevExpress.Utils.AppearanceObject Text { get; } = new DevExpress.Utils.AppearanceObject(); }

    /// <summary>A page view: page count from the text and the page height of the first section.</summary>
    public partial class PageBasedRichEditView : RichEditView
    {
        readonly RichEditControlCore _owner;
        int _lastCount = 1;
        internal PageBasedRichEditView(RichEditControlCore owner) { _owner = owner; }
        public int CurrentPageIndex { get; set; }
        public int PageCount
        {
            get
            {
                var doc = _owner.Document;
                var page = doc.Sections[0];
                // Unlike DevExpress, whose page count comes from its layout engine, this stub
                // estimates it from the text, in documents (1/300 inch): an 11 inch page of 3300
                // with 300 top and bottom margins leaves 2700, and a 50 line height gives 54 lines
                // per page, so 120 lines make 3 pages plus one for each form feed.
                float hDocs = doc.ToDocuments(page.Page.Height) - doc.ToDocuments(page.Margins.Top) - doc.ToDocuments(page.Margins.Bottom);
                float lineDocs = _owner.Box.Font.GetHeight(300f);
                int linesPerPage = Math.Max(1, (int)(hDocs / Math.Max(1f, lineDocs)));
                int lines = Math.Max(1, _owner.Box.Lines.Length);
                int breaks = _owner.Box.Text.Count(c => c == '\f');
                return Math.Max(1, (lines + linesPerPage - 1) / linesPerPage) + breaks;
            }
        }
        public event EventHandler PageCountChanged;
        internal void CheckPageCount() { int c = PageCount; if (c != _lastCount) { _lastCount = c; PageCountChanged?.Invoke(this, EventArgs.Empty); } }
    }

    public partial class SimpleView : RichEditView { }
    public partial class DraftView : RichEditView { }

    public partial class RichEditViewRepository
    {
        internal RichEditViewRepository(RichEditControlCore owner) { PrintLayoutView = new PageBasedRichEditView(owner); }
        public PageBasedRichEditView PrintLayoutView { get; private set; }
        public SimpleView SimpleView { get; } = new SimpleView();
        public DraftView DraftView { get; } = new DraftView();
    }

    /// <summary>The document and file handling shared by the control and the server.</summary>
    internal sealed class RichEditControlCore
    {
        public readonly RichTextBox Box;
        public readonly Document Document;
        public RichEditControlCore(RichTextBox box, Action changed) { Box = box; Document = new Document(box, changed); }

        public static DocumentFormat FormatOf(string path)
        {
            switch ((Path.GetExtension(path) ?? "").ToLowerInvariant())
            {
                case ".rtf": return DocumentFormat.Rtf;
                case ".txt": return DocumentFormat.PlainText;
                case ".htm": case ".html": return DocumentFormat.Html;
                case ".docx": return DocumentFormat.OpenXml;
                case ".doc": return DocumentFormat.Doc;
                default: return DocumentFormat.Undefined;
            }
        }

        /// <summary>Loads RTF as RTF and everything else as text (HTML without its tags, .docx from its document part's text).</summary>
        public void Load(Stream stream, DocumentFormat format)
        {
            byte[] bytes;
            using (var ms = new MemoryStream()) { stream.CopyTo(ms); bytes = ms.ToArray(); }
            string head = Encoding.ASCII.GetString(bytes, 0, Math.Min(bytes.Length, 8));
            if (head.StartsWith(@"{\rtf")) { Box.Rtf = Encoding.Default.GetString(bytes); return; }
            // A "PK" start is read as a .docx package whatever format is passed, and an RTF header
            // is loaded as RTF whatever format is passed.
            if (bytes.Length > 2 && bytes[0] == 'P' && bytes[1] == 'K') { Box.Text = DocxText(bytes); return; }
            string text = Encoding.UTF8.GetString(bytes);
            if (format == DocumentFormat.Html) text = HtmlToText(text);
            if (format == DocumentFormat.Doc) text = new string(text.Where(c => c == '\n' || c == '\r' || c == '\t' || !char.IsControl(c)).ToArray());
            Box.Text = text;
        }

        /// <summary>Saves RTF as RTF, HTML as a simple page, and everything else (plain text, .doc, .docx) as plain text.</summary>
        public void Save(Stream stream, DocumentFormat format)
        {
            string content;
            switch (format)
            {
                case DocumentFormat.Rtf: content = Box.Rtf; break;
                case DocumentFormat.Html: content = Html; break;
                // OpenXml and Doc fall here, so this stub writes them as UTF-8 plain text, where
                // DevExpress writes a real Word file.
                default: content = Box.Text; break;
            }
            var bytes = (format == DocumentFormat.Rtf ? Encoding.Default : Encoding.UTF8).GetBytes(content);
            stream.Write(bytes, 0, bytes.Length);
        }

        public string Html
        {
            // Unlike DevExpress, which exports formatted HTML, this stub writes one escaped
            // paragraph per text line and no styling.
            get { return "<html><body>" + string.Join("", Box.Text.Split('\n').Select(l => "<p>" + System.Security.SecurityElement.Escape(l) + "</p>")) + "</body></html>"; }
        }

        public static string HtmlToText(string html)
        {
            string s = Regex.Replace(html ?? "", @"<(script|style)[^>]*>.*?</\1>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<\s*(br|/p|/div|/tr|/li|/h\d)\s*/?>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "<[^>]+>", "");
            return System.Net.WebUtility.HtmlDecode(s).Trim();
        }

        /// <summary>
        /// DevExpress imports the whole package with its formatting; this stub keeps only the text
        /// of word/document.xml, with a line break per paragraph and a tab per tab element, and
        /// gives an empty document when the entry is missing or the archive is not a valid zip.
        /// </summary>
        static string DocxText(byte[] bytes)
        {
            try
            {
                using (var zip = new System.IO.Compression.ZipArchive(new MemoryStream(bytes)))
                {
                    var entry = zip.GetEntry("word/document.xml");
                    if (entry == null) return string.Empty;
                    using (var r = new StreamReader(entry.Open()))
                    {
                        string xml = r.ReadToEnd();
                        xml = Regex.Replace(xml, @"</w:p>", "\n");
                        xml = Regex.Replace(xml, @"<w:tab/>", "\t");
                        return System.Net.WebUtility.HtmlDecode(Regex.Replace(xml, "<[^>]+>", "")).TrimEnd('\n');
                    }
                }
            }
            catch (InvalidDataException) { return string.Empty; }
        }

        /// <summary>The text as printed pages: one brick per line, pages split at form feeds and at the page height.</summary>
        public XtraPrinting.PrintingSystem PrintingSystem(string name)
        {
            var ps = new XtraPrinting.PrintingSystem { DocumentName = name };
            var link = new XtraPrinting.Link(ps);
            var page = Document.Sections[0];
            // Document units are 1/300 inch and the printing margins are in 1/100 inch, so
            // dividing by 3 turns a one inch margin of 300 into 100.
            link.Margins = new System.Drawing.Printing.Margins((int)(Document.ToDocuments(page.Margins.Left) / 3), (int)(Document.ToDocuments(page.Margins.Right) / 3), (int)(Document.ToDocuments(page.Margins.Top) / 3), (int)(Document.ToDocuments(page.Margins.Bottom) / 3));
            link.PaperKind = page.Page.PaperKind;
            link.Landscape = page.Page.Landscape;
            var lines = Box.Text.Split('\n');
            var font = Box.Font;
            link.CreateDetailArea += (s, e) =>
            {
                float y = 0;
                e.Graph.Font = font;
                foreach (var line in lines)
                {
                    // Unlike the DevExpress layout, each text line is drawn as plain black text in
                    // the box font, one line height apart, so printed and PDF output carry no
                    // formatting.
                    e.Graph.DrawString(line.Replace("\f", ""), Color.Black, new RectangleF(0, y, e.Graph.ClientPageSize.Width, font.GetHeight(100f)), XtraPrinting.BorderSide.None);
                    y += font.GetHeight(100f);
                }
            };
            link.CreateDocument();
            return ps;
        }
    }

    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(DevExpress.Utils.Menu.DXPopupMenu menu) { Menu = menu; }
        public DevExpress.Utils.Menu.DXPopupMenu Menu { get; set; }
    }

    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    public partial class HeaderFooterEditingEventArgs : EventArgs
    {
        public HeaderFooterEditingEventArgs(API.Native.SubDocument document) { Document = document; }
        public API.Native.SubDocument Document { get; private set; }
    }
    public delegate void HeaderFooterEditingEventHandler(object sender, HeaderFooterEditingEventArgs e);

    public partial class RichEditControl : UserControl, IRichEditControl, IServiceProvider
    {
        readonly RichEditControlCore _core;
        readonly ServiceContainer _services = new ServiceContainer();
        bool _modified;
        int _updates;

        public RichEditControl()
        {
            var box = new EditorTextBox(this) { Dock = DockStyle.Fill, BorderStyle = BorderStyle.None, HideSelection = false, AcceptsTab = true };
            Box = box;
            Controls.Add(Box);
            _core = new RichEditControlCore(Box, OnContentChanged);
            Views = new RichEditViewRepository(_core);
            Box.TextChanged += (s, e) => OnContentChanged();
            Box.SelectionChanged += (s, e) => SelectionChanged?.Invoke(this, EventArgs.Empty);
            Box.KeyDown += (s, e) => OnKeyDown(e);
            Box.MouseUp += (s, e) => { if (e.Button == MouseButtons.Right) ShowPopupMenu(e.Location); };
            _services.AddService(typeof(IRichEditCommandFactoryService), new RichEditCommandFactoryService(this));
            _services.AddService(typeof(DevExpress.Services.IMouseHandlerService), box.DefaultService);
        }

        /// <summary>The rich text box that holds and shows the document.</summary>
        internal RichTextBox Box { get; private set; }
        public Document Document { get { return _core.Document; } }
        public RichEditControlOptions Options { get; } = new RichEditControlOptions();
        public RichEditAppearanceCollection Appearance { get; } = new RichEditAppearanceCollection();
        public RichEditViewRepository Views { get; private set; }
        public RichEditViewType ActiveViewType { get; set; } = RichEditViewType.PrintLayout;
        public DocumentUnit Unit { get { return Document.Unit; } set { Document.Unit = value; } }
        public DocumentLayoutUnit LayoutUnit { get; set; }
        public float DpiX { get { using (var g = CreateGraphics()) return g.DpiX; } }
        public float DpiY { get { using (var g = CreateGraphics()) return g.DpiY; } }
        public object MenuManager { get; set; }
        public DevExpress.XtraSpellChecker.SpellChecker SpellChecker { get; set; }
        public bool ReadOnly { get { return Box.ReadOnly; } set { Box.ReadOnly = value; } }
        public bool IsSelectionInTable { get { int p = Box.SelectionStart; return Document.Tables.Any(t => p >= t.Range.Start.ToInt() && p <= t.Range.End.ToInt()); } }
        public override string Text { get { return Box != null ? Box.Text : base.Text; } set { Box.Text = value ?? string.Empty; } }
        public string RtfText { get { return Box.Rtf; } set { Box.Rtf = value; } }
        /// <summary>
        /// Unlike DevExpress, which imports HTML with its formatting, this stub strips the markup
        /// and keeps only the decoded text.
        /// </summary>
        public string HtmlText { get { return _core.Html; } set { Box.Text = RichEditControlCore.HtmlToText(value); } }
        public bool Modified { get { return _modified; } set { if (_modified != value) { _modified = value; ModifiedChanged?.Invoke(this, EventArgs.Empty); } } }

        public event EventHandler SelectionChanged;
        public event EventHandler ModifiedChanged;
        public event EventHandler DocumentLoaded;
        public event EventHandler ContentChanged;
        public event EventHandler EmptyDocumentCreated;
        public event PopupMenuShowingEventHandler PopupMenuShowing;

        void OnContentChanged()
        {
            if (_updates > 0) return;
            Modified = true;
            Views.PrintLayoutView.CheckPageCount();
            ContentChanged?.Invoke(this, EventArgs.Empty);
        }

        void ShowPopupMenu(Point at)
        {
            var menu = new DevExpress.Utils.Menu.DXPopupMenu();
            AddEditItem(menu, "Cut", Box.Cut, Box.SelectionLength > 0 && !Box.ReadOnly);
            AddEditItem(menu, "Copy", Box.Copy, Box.SelectionLength > 0);
            AddEditItem(menu, "Paste", Box.Paste, !Box.ReadOnly);
            var e = new PopupMenuShowingEventArgs(menu);
            PopupMenuShowing?.Invoke(this, e);
            if (e.Menu != null && e.Menu.Items.Count > 0) e.Menu.ShowPopup(Box, at);
        }

        static void AddEditItem(DevExpress.Utils.Menu.DXPopupMenu menu, string caption, Action action, bool enabled)
        {
            var item = new DevExpress.Utils.Menu.DXMenuItem(caption) { Enabled = enabled };
            item.Click += (s, e) => action();
            menu.Items.Add(item);
        }

        public void BeginUpdate() { _updates++; Box.SuspendLayout(); }
        public void EndUpdate() { if (_updates > 0) _updates--; Box.ResumeLayout(); }

        public void CreateNewDocument()
        {
            Box.Clear();
            Document.Variables.Clear();
            Options.DocumentSaveOptions.CurrentFileName = string.Empty;
            Modified = false;
            EmptyDocumentCreated?.Invoke(this, EventArgs.Empty);
        }

        public bool LoadDocument(string fileName) { return LoadDocument(fileName, RichEditControlCore.FormatOf(fileName)); }
        public bool LoadDocument(string fileName, DocumentFormat format)
        {
            using (var fs = File.OpenRead(fileName)) _core.Load(fs, format);
            Options.DocumentSaveOptions.CurrentFileName = fileName;
            Options.DocumentSaveOptions.CurrentFormat = format;
            Modified = false;
            DocumentLoaded?.Invoke(this, EventArgs.Empty);
            return true;
        }
        public bool LoadDocument(Stream stream, DocumentFormat format)
        {
            _core.Load(stream, format);
            Modified = false;
            DocumentLoaded?.Invoke(this, EventArgs.Empty);
            return true;
        }
        /// <summary>Loads a template: its content, with no current file name (saving asks for one).</summary>
        public bool LoadDocumentTemplate(string fileName) { return LoadDocumentTemplate(fileName, RichEditControlCore.FormatOf(fileName)); }
        public bool LoadDocumentTemplate(string fileName, DocumentFormat format)
        {
            LoadDocument(fileName, format);
            Options.DocumentSaveOptions.CurrentFileName = string.Empty;
            return true;
        }
        /// <summary>Asks for a file and loads it.</summary>
        public void LoadDocument() { LoadDocument((IWin32Window)FindForm()); }
        public void LoadDocument(IWin32Window parent)
        {
            using (var dlg = new OpenFileDialog { Filter = "Rich Text (*.rtf)|*.rtf|Word documents (*.docx;*.doc)|*.docx;*.doc|Text (*.txt)|*.txt|All files|*.*" })
                if (dlg.ShowDialog(parent) == DialogResult.OK) LoadDocument(dlg.FileName);
        }

        public void SaveDocument(string fileName, DocumentFormat format)
        {
            using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) _core.Save(fs, format);
            Options.DocumentSaveOptions.CurrentFileName = fileName;
            Options.DocumentSaveOptions.CurrentFormat = format;
            Modified = false;
        }
        public void SaveDocument(Stream stream, DocumentFormat format) { _core.Save(stream, format); }
        /// <summary>Saves to the current file, or asks for one when there is none; False when the user cancels.</summary>
        public bool SaveDocument()
        {
            var o = Options.DocumentSaveOptions;
            if (string.IsNullOrEmpty(o.CurrentFileName)) return SaveDocumentAs();
            SaveDocument(o.CurrentFileName, o.CurrentFormat == DocumentFormat.Undefined ? RichEditControlCore.FormatOf(o.CurrentFileName) : o.CurrentFormat);
            return true;
        }
        public bool SaveDocumentAs() { return SaveDocumentAs(FindForm()); }
        public bool SaveDocumentAs(IWin32Window parent)
        {
            using (var dlg = new SaveFileDialog { FileName = Options.DocumentSaveOptions.DefaultFileName, Filter = "Rich Text (*.rtf)|*.rtf|Word documents (*.docx)|*.docx|Text (*.txt)|*.txt" })
            {
                if (dlg.ShowDialog(parent) != DialogResult.OK) return false;
                var f = RichEditControlCore.FormatOf(dlg.FileName);
                SaveDocument(dlg.FileName, f == DocumentFormat.Undefined ? DocumentFormat.Rtf : f);
                return true;
            }
        }

        public void ExportToPdf(string fileName) { _core.PrintingSystem(Name).ExportToPdf(fileName); }
        public void ExportToPdf(Stream stream) { _core.PrintingSystem(Name).ExportToPdf(stream); }
        public void Print() { _core.PrintingSystem(Name).Print(); }
        public void ShowPrintDialog() { _core.PrintingSystem(Name).PrintDlg(); }
        public void ShowPrintPreview() { _core.PrintingSystem(Name).ShowPreview(FindForm(), true); }

        public DocumentPosition GetPositionFromPoint(PointF clientPoint)
        {
            int i = Box.GetCharIndexFromPosition(Point.Round(clientPoint));
            return Document.CreatePosition(i);
        }
        public Rectangle GetBoundsFromPosition(DocumentPosition pos)
        {
            var p = Box.GetPositionFromCharIndex(pos.ToInt());
            return new Rectangle(p, new Size(1, Box.Font.Height));
        }
        public void ScrollToCaret() { Box.ScrollToCaret(); }

        public T GetService<T>() where T : class { return (T)_services.GetService(typeof(T)); }
        public new object GetService(Type serviceType) { return _services.GetService(serviceType) ?? base.GetService(serviceType); }
        object IServiceProvider.GetService(Type serviceType) { return GetService(serviceType); }
        public void AddService(Type serviceType, object serviceInstance) { _services.AddService(serviceType, serviceInstance); }
        public void RemoveService(Type serviceType) { _services.RemoveService(serviceType); }

        /// <summary>Raised when header/footer editing starts or ends (the stand-in keeps headers and footers in the section's own documents).</summary>
        public event HeaderFooterEditingEventHandler StartHeaderFooterEditing;
        public event HeaderFooterEditingEventHandler FinishHeaderFooterEditing;

        /// <summary>Edits a section's header: raises StartHeaderFooterEditing, and FinishHeaderFooterEditing when done.</summary>
        internal void EditHeaderFooter(API.Native.SubDocument part, Action<API.Native.SubDocument> edit)
        {
            StartHeaderFooterEditing?.Invoke(this, new HeaderFooterEditingEventArgs(part));
            edit(part);
            FinishHeaderFooterEditing?.Invoke(this, new HeaderFooterEditingEventArgs(part));
        }
    }

    /// <summary>The document API without a window.</summary>
    public partial class RichEditDocumentServer : IRichEditControl, IDisposable
    {
        readonly RichTextBox _box = new RichTextBox();
        readonly RichEditControlCore _core;
        public RichEditDocumentServer() { _core = new RichEditControlCore(_box, null); }
        public Document Document { get { return _core.Document; } }
        public string Text { get { return _box.Text; } set { _box.Text = value ?? string.Empty; } }
        public string RtfText { get { return _box.Rtf; } set { _box.Rtf = value; } }
        public string HtmlText { get { return _core.Html; } set { _box.Text = RichEditControlCore.HtmlToText(value); } }
        public DocumentUnit Unit { get { return Document.Unit; } set { Document.Unit = value; } }
        public bool LoadDocument(string fileName) { using (var fs = File.OpenRead(fileName)) _core.Load(fs, RichEditControlCore.FormatOf(fileName)); return true; }
        public bool LoadDocument(string fileName, DocumentFormat format) { using (var fs = File.OpenRead(fileName)) _core.Load(fs, format); return true; }
        public bool LoadDocument(Stream stream, DocumentFormat format) { _core.Load(stream, format); return true; }
        public void SaveDocument(string fileName, DocumentFormat format) { using (var fs = new FileStream(fileName, FileMode.Create, FileAccess.Write)) _core.Save(fs, format); }
        public void SaveDocument(Stream stream, DocumentFormat format) { _core.Save(stream, format); }
        public void ExportToPdf(string fileName) { _core.PrintingSystem("Document").ExportToPdf(fileName); }
        public void ExportToPdf(Stream stream) { _core.PrintingSystem("Document").ExportToPdf(stream); }
        public void CreateNewDocument() { _box.Clear(); Document.Variables.Clear(); }
        /// <summary>
        /// BeginUpdate and EndUpdate do nothing on the server in this stub, whereas DevExpress uses
        /// them to batch changes into one update.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void Dispose() { _box.Dispose(); }
    }
}
