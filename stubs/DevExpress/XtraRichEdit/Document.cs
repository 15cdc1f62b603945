// Stand-in for DevExpress.XtraRichEdit.API.Native.Document (DevExpress Rich Text Editor API): the main document of a
// rich edit control or server, with sections (page size in the document's unit), selection, caret, variables, styles,
// tables, paragraphs and text boxes, over a RichTextBox.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Office;

namespace DevExpress.XtraRichEdit.API.Native
{
    public partial class Document : SubDocument
    {
        readonly Action _changed;
        internal Document(RichTextBox box, Action changed) : base(box)
        {
            _changed = changed;
            Sections = new SectionCollection(this);
        }

        internal override void Changed() { _changed?.Invoke(); }

        public DocumentUnit Unit { get; set; } = DocumentUnit.Document;
        public SectionCollection Sections { get; private set; }
        public DocumentVariableCollection Variables { get; } = new DocumentVariableCollection();
        public ParagraphStyleCollection ParagraphStyles { get; } = new ParagraphStyleCollection();
        public TableStyleCollection TableStyles { get; } = new TableStyleCollection();

        public DocumentRange Selection
        {
            get { return MakeRange(Box.SelectionStart, Box.SelectionLength); }
            set { Box.Select(value.Start.Offset, value.Length); }
        }

        public DocumentPosition CaretPosition
        {
            get { return Track(Box.SelectionStart + Box.SelectionLength); }
            set { Box.Select(value.Offset, 0); }
        }

        /// <summary>
        /// BeginUpdate and EndUpdate do nothing in this stub. In DevExpress they batch changes so
        /// the control refreshes once, at EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void Delete(int start, int length) { Edit(start, length, string.Empty, false); }

        /// <summary>The given length in this document's unit, from document units (1/300 inch).</summary>
        internal float FromDocuments(float value)
        {
            switch (Unit)
            {
                case DocumentUnit.Inch: return value / 300f;
                case DocumentUnit.Millimeter: return value * 25.4f / 300f;
                case DocumentUnit.Centimeter: return value * 2.54f / 300f;
                case DocumentUnit.Point: return value * 72f / 300f;
                default: return value;
            }
        }

        internal float ToDocuments(float value)
        {
            switch (Unit)
            {
                case DocumentUnit.Inch: return value * 300f;
                case DocumentUnit.Millimeter: return value * 300f / 25.4f;
                case DocumentUnit.Centimeter: return value * 300f / 2.54f;
                case DocumentUnit.Point: return value * 300f / 72f;
                default: return value;
            }
        }
    }

    public partial class SectionCollection : IEnumerable<Section>
    {
        readonly List<Section> _items = new List<Section>();
        /// <summary>
        /// The collection holds one section and nothing adds more, unlike DevExpress, where section
        /// breaks add sections.
        /// </summary>
        internal SectionCollection(Document doc) { _items.Add(new Section(doc)); }
        public int Count { get { return _items.Count; } }
        public Section this[int index] { get { return _items[index]; } }
        public Section First { get { return _items[0]; } }
        public IEnumerator<Section> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    public enum HeaderFooterType { Primary, First, Odd, Even }

    public partial class Section
    {
        readonly Document _doc;
        readonly Dictionary<string, SubDocument> _parts = new Dictionary<string, SubDocument>();
        internal Section(Document doc) { _doc = doc; Page = new SectionPage(doc); Margins = new SectionMargins(doc); }
        public SectionPage Page { get; private set; }
        public SectionMargins Margins { get; private set; }
        public bool DifferentFirstPage { get; set; }

        SubDocument Part(string key) { SubDocument d; if (!_parts.TryGetValue(key, out d)) _parts[key] = d = new SubDocument(new RichTextBox()); return d; }
        /// <summary>
        /// The untyped call uses its own key, so it gives a different part from
        /// BeginUpdateHeader(HeaderFooterType.Primary), and HasHeader(Primary) stays false after
        /// it; the footer calls work the same way. In DevExpress the untyped call edits the primary
        /// header.
        /// </summary>
        public SubDocument BeginUpdateHeader() { return Part("header"); }
        public SubDocument BeginUpdateHeader(HeaderFooterType type) { return Part("header" + type); }
        public void EndUpdateHeader(SubDocument header) { }
        public SubDocument BeginUpdateFooter() { return Part("footer"); }
        public SubDocument BeginUpdateFooter(HeaderFooterType type) { return Part("footer" + type); }
        public void EndUpdateFooter(SubDocument footer) { }
        public bool HasHeader(HeaderFooterType type) { return _parts.ContainsKey("header" + type); }
        public bool HasFooter(HeaderFooterType type) { return _parts.ContainsKey("footer" + type); }
    }

    /// <summary>Page size and orientation; Width and Height are in the document's unit.</summary>
    public partial class SectionPage
    {
        readonly Document _doc;
        float _w = 2550, _h = 3300;
        PaperKind _kind = PaperKind.Letter;
        bool _landscape;
        internal SectionPage(Document doc) { _doc = doc; }
        public float Width { get { return _doc.FromDocuments(_w); } set { _w = _doc.ToDocuments(value); _kind = PaperKind.Custom; } }
        public float Height { get { return _doc.FromDocuments(_h); } set { _h = _doc.ToDocuments(value); _kind = PaperKind.Custom; } }
        public PaperKind PaperKind
        {
            get { return _kind; }
            set
            {
                _kind = value;
                var s = XtraPrinting.PaperSizes.Size(value, false);
                float w = s.Width * 3f, h = s.Height * 3f;
                if (_landscape) { _w = h; _h = w; } else { _w = w; _h = h; }
            }
        }
        public bool Landscape
        {
            get { return _landscape; }
            set { if (value != _landscape) { var t = _w; _w = _h; _h = t; } _landscape = value; }
        }
    }

    public partial class SectionMargins
    {
        readonly Document _doc;
        float _l = 300, _t = 300, _r = 300, _b = 300;
        internal SectionMargins(Document doc) { _doc = doc; }
        public float Left { get { return _doc.FromDocuments(_l); } set { _l = _doc.ToDocuments(value); } }
        public float Top { get { return _doc.FromDocuments(_t); } set { _t = _doc.ToDocuments(value); } }
        public float Right { get { return _doc.FromDocuments(_r); } set { _r = _doc.ToDocuments(value); } }
        public float Bottom { get { return _doc.FromDocuments(_b); } set { _b = _doc.ToDocuments(value); } }
    }

    public partial class ShapeLine
    {
        public float Thickness { get; set; }
        public Color Color { get; set; }
    }

    public partial class TextBox
    {
        internal TextBox() { Document = new SubDocument(new RichTextBox()); }
        public SubDocument Document { get; private set; }
    }

    public partial class Shape
    {
        internal Shape(DocumentPosition anchor) { Range = new DocumentRange(anchor, anchor); }
        public DocumentRange Range { get; private set; }
        public TextBox TextBox { get; } = new TextBox();
        public ShapeLine Line { get; } = new ShapeLine();
        public SizeF Size { get; set; }
        public PointF Offset { get; set; }
        public string Name { get; set; }
    }

    public partial class ReadOnlyShapeCollection : IEnumerable<Shape>
    {
        protected readonly List<Shape> Items = new List<Shape>();
        internal void AddFrom(IEnumerable<Shape> shapes) { Items.AddRange(shapes); }
        public int Count { get { return Items.Count; } }
        public Shape this[int index] { get { return Items[index]; } }
        public IEnumerator<Shape> GetEnumerator() { return Items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return Items.GetEnumerator(); }
    }

    public partial class ShapeCollection : ReadOnlyShapeCollection
    {
        readonly SubDocument _doc;
        internal ShapeCollection(SubDocument doc) { _doc = doc; }
        /// <summary>A text box anchored at the position; its text is kept in its own document.</summary>
        public Shape InsertTextBox(DocumentPosition pos) { var s = new Shape(_doc.Track(pos.Offset)); Items.Add(s); return s; }
        /// <summary>The shapes anchored in the range.</summary>
        public ReadOnlyShapeCollection Get(DocumentRange range)
        {
            var r = new ReadOnlyShapeCollection();
            r.AddFrom(Items.Where(s => range.Contains(s.Range.Start)));
            return r;
        }
    }
}
