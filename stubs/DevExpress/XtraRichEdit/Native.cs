// Stand-in for DevExpress.XtraRichEdit.API.Native (DevExpress Rich Text Editor API): a document over a RichTextBox.
// Positions are character offsets; ranges and positions handed out follow later edits (as the real API's do),
// so replacing found ranges one after another works. Tables are laid out as text: cells end with a tab, rows with a line break.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.Office;

namespace DevExpress.XtraRichEdit.API.Native
{
    [Flags] public enum SearchOptions { None = 0, CaseSensitive = 1, WholeWord = 2 }
    public enum SearchDirection { Forward, Backward }
    public enum ParagraphAlignment { Left, Right, Center, Justify }
    public enum ParagraphLineSpacing { Single, Sesquialteral, Double, Multiple, Exactly, AtLeast }
    public enum TableCellVerticalAlignment { Top, Center, Bottom }
    public enum HeightType { Auto, AtLeast, Exact }
    public enum AutoFitBehaviorType { AutoFitToContents, AutoFitToWindow, FixedColumnWidth }
    public enum TableBorderLineStyle { None, Single, Thick, Double, Dotted, Dashed }
    public enum UnderlineType { None, Single, Double, Dotted, Dashed }

    public partial class DocumentPosition : IComparable<DocumentPosition>
    {
        internal int Offset;
        internal SubDocument Doc;
        internal DocumentPosition(int offset) { Offset = offset; }
        /// <summary>The document this position is in, for editing.</summary>
        public SubDocument BeginUpdateDocument() { return Doc; }
        public void EndUpdateDocument(SubDocument document) { }
        public int ToInt() { return Offset; }
        public override string ToString() { return Offset.ToString(); }
        public int CompareTo(DocumentPosition other) { return Offset.CompareTo(other.Offset); }
    }

    public partial class DocumentRange
    {
        internal DocumentRange(DocumentPosition start, DocumentPosition end) { Start = start; End = end; }
        public DocumentPosition Start { get; private set; }
        public DocumentPosition End { get; private set; }
        public int Length { get { return End.Offset - Start.Offset; } }
        public bool Contains(DocumentPosition pos) { return pos.Offset >= Start.Offset && pos.Offset <= End.Offset; }
        /// <summary>The document this range is in, for editing.</summary>
        public SubDocument BeginUpdateDocument() { return Start.Doc; }
        public void EndUpdateDocument(SubDocument document) { }
    }

    public interface ISearchResult
    {
        bool FindNext();
        void Replace(string text);
        DocumentRange CurrentResult { get; }
    }

    /// <summary>Text editing over a rich text box, keeping the positions handed out in step with edits.</summary>
    public partial class SubDocument
    {
        internal readonly RichTextBox Box;
        readonly List<WeakReference> _positions = new List<WeakReference>();

        internal SubDocument(RichTextBox box)
        {
            Box = box;
            Tables = new TableCollection(this);
            Paragraphs = new ParagraphCollection(this);
            Shapes = new ShapeCollection(this);
        }

        public TableCollection Tables { get; private set; }
        public ParagraphCollection Paragraphs { get; private set; }
        public ShapeCollection Shapes { get; private set; }

        internal DocumentPosition Track(int offset)
        {
            var p = new DocumentPosition(Math.Max(0, Math.Min(offset, Box.TextLength))) { Doc = this };
            if (_positions.Count > 256) _positions.RemoveAll(w => !w.IsAlive);
            _positions.Add(new WeakReference(p));
            return p;
        }

        internal DocumentRange MakeRange(int start, int length) { return new DocumentRange(Track(start), Track(start + length)); }

        /// <summary>Replaces [start, start+length) with text (or RTF) and moves the tracked positions after it.</summary>
        internal DocumentRange Edit(int start, int length, string text, bool rtf)
        {
            start = Math.Max(0, Math.Min(start, Box.TextLength));
            length = Math.Max(0, Math.Min(length, Box.TextLength - start));
            int before = Box.TextLength;
            Box.Select(start, length);
            if (rtf) Box.SelectedRtf = text; else Box.SelectedText = text ?? string.Empty;
            int inserted = Box.TextLength - before + length;
            int delta = inserted - length;
            foreach (var w in _positions)
            {
                var p = w.Target as DocumentPosition;
                if (p == null) continue;
                if (p.Offset >= start + length) p.Offset += delta;
                else if (p.Offset > start) p.Offset = Math.Min(p.Offset, start + inserted);
            }
            Changed();
            return MakeRange(start, inserted);
        }

        internal virtual void Changed() { }

        public string Text { get { return Box.Text; } }
        public int Length { get { return Box.TextLength; } }
        public DocumentRange Range { get { return MakeRange(0, Box.TextLength); } }
        public DocumentPosition CreatePosition(int start) { return Track(start); }
        public DocumentRange CreateRange(int start, int length) { return MakeRange(start, length); }
        public DocumentRange CreateRange(DocumentPosition start, int length) { return MakeRange(start.Offset, length); }

        public DocumentRange InsertText(DocumentPosition pos, string text) { return Edit(pos.Offset, 0, text, false); }
        public DocumentRange InsertSingleLineText(DocumentPosition pos, string text) { return Edit(pos.Offset, 0, (text ?? "").Replace("\r", " ").Replace("\n", " "), false); }
        public DocumentRange InsertRtfText(DocumentPosition pos, string rtf) { return Edit(pos.Offset, 0, rtf, IsRtf(rtf)); }
        public DocumentRange AppendText(string text) { return Edit(Box.TextLength, 0, text, false); }
        public DocumentRange AppendRtfText(string rtf) { return Edit(Box.TextLength, 0, rtf, IsRtf(rtf)); }
        public void Replace(DocumentRange range, string text) { Edit(range.Start.Offset, range.Length, text, false); }
        public void Delete(DocumentRange range) { Edit(range.Start.Offset, range.Length, string.Empty, false); }
        public string GetText(DocumentRange range) { return Box.Text.Substring(range.Start.Offset, Math.Max(0, Math.Min(range.Length, Box.TextLength - range.Start.Offset))); }
        /// <summary>
        /// Reading the RTF selects the range in the text box, so the user's selection moves.
        /// DevExpress's GetRtfText leaves the selection alone.
        /// </summary>
        public string GetRtfText(DocumentRange range) { Box.Select(range.Start.Offset, range.Length); return Box.SelectedRtf; }
        public string GetRtfText() { return Box.Rtf; }

        static bool IsRtf(string s) { return s != null && s.TrimStart().StartsWith(@"{\rtf", StringComparison.Ordinal); }

        Regex Pattern(string text, SearchOptions options)
        {
            string p = Regex.Escape(text ?? string.Empty);
            if ((options & SearchOptions.WholeWord) != 0) p = @"(?<!\w)" + p + @"(?!\w)";
            return new Regex(p, (options & SearchOptions.CaseSensitive) != 0 ? RegexOptions.None : RegexOptions.IgnoreCase);
        }

        public DocumentRange[] FindAll(string text, SearchOptions options) { return FindAll(text, options, Range); }
        public DocumentRange[] FindAll(string text, SearchOptions options, DocumentRange range)
        {
            if (string.IsNullOrEmpty(text)) return new DocumentRange[0];
            string t = GetText(range);
            return Pattern(text, options).Matches(t).Cast<Match>().Select(m => MakeRange(range.Start.Offset + m.Index, m.Length)).ToArray();
        }

        public int ReplaceAll(string text, string replaceWith, SearchOptions options) { return ReplaceAll(text, replaceWith, options, Range); }
        public int ReplaceAll(string text, string replaceWith, SearchOptions options, DocumentRange range)
        {
            var found = FindAll(text, options, range);
            foreach (var r in found) Replace(r, replaceWith);
            return found.Length;
        }

        public ISearchResult StartSearch(string text) { return StartSearch(text, SearchOptions.None, SearchDirection.Forward, Range); }
        public ISearchResult StartSearch(string text, SearchOptions options, SearchDirection direction, DocumentRange range) { return new SearchResult(this, text, options, direction, range); }

        sealed class SearchResult : ISearchResult
        {
            readonly SubDocument _doc; readonly string _text; readonly SearchOptions _options; readonly SearchDirection _dir; readonly DocumentRange _range;
            DocumentPosition _next;
            public SearchResult(SubDocument doc, string text, SearchOptions options, SearchDirection dir, DocumentRange range)
            { _doc = doc; _text = text; _options = options; _dir = dir; _range = range; _next = dir == SearchDirection.Forward ? doc.Track(range.Start.Offset) : doc.Track(range.End.Offset); }
            public DocumentRange CurrentResult { get; private set; }
            public bool FindNext()
            {
                var all = _doc.FindAll(_text, _options, _range);
                var hit = _dir == SearchDirection.Forward ? all.FirstOrDefault(r => r.Start.Offset >= _next.Offset) : all.LastOrDefault(r => r.End.Offset <= _next.Offset);
                CurrentResult = hit;
                if (hit == null) return false;
                _next = _doc.Track(_dir == SearchDirection.Forward ? hit.End.Offset : hit.Start.Offset);
                return true;
            }
            public void Replace(string text) { if (CurrentResult != null) _doc.Replace(CurrentResult, text); }
        }

        public CharacterProperties BeginUpdateCharacters(DocumentRange range) { return new CharacterProperties(range); }
        public CharacterProperties BeginUpdateCharacters(int start, int length) { return new CharacterProperties(MakeRange(start, length)); }
        /// <summary>Applies the character properties that were set to the range's text.</summary>
        public void EndUpdateCharacters(CharacterProperties cp)
        {
            int s = cp.Range.Start.Offset, l = cp.Range.Length;
            if (l <= 0) return;
            Box.Select(s, l);
            var f = Box.SelectionFont ?? Box.Font;
            var style = f.Style;
            if (cp.Bold.HasValue) style = cp.Bold.Value ? style | FontStyle.Bold : style & ~FontStyle.Bold;
            if (cp.Italic.HasValue) style = cp.Italic.Value ? style | FontStyle.Italic : style & ~FontStyle.Italic;
            // Every underline type but None becomes a plain single underline, as the text box has
            // only one kind. DevExpress keeps the type, such as double, dotted or dashed.
            if (cp.Underline.HasValue) style = cp.Underline.Value != UnderlineType.None ? style | FontStyle.Underline : style & ~FontStyle.Underline;
            Box.SelectionFont = new Font(cp.FontName ?? f.Name, cp.FontSize ?? f.Size, style);
            if (cp.ForeColor.HasValue) Box.SelectionColor = cp.ForeColor.Value;
            if (cp.BackColor.HasValue) Box.SelectionBackColor = cp.BackColor.Value;
        }

        public ParagraphProperties BeginUpdateParagraphs(DocumentRange range) { return new ParagraphProperties(range); }
        /// <summary>Applies the alignment that was set to the paragraphs of the range.</summary>
        public void EndUpdateParagraphs(ParagraphProperties pp)
        {
            // Only the alignment is applied here, and Justify ends up as left. Line spacing,
            // spacing before and after, left indent and a style's font settings are kept but never
            // applied, while DevExpress applies all of them.
            var align = pp.Alignment ?? (pp.Style != null ? pp.Style.Alignment : null);
            if (!align.HasValue) return;
            Box.Select(pp.Range.Start.Offset, pp.Range.Length);
            Box.SelectionAlignment = align == ParagraphAlignment.Center ? HorizontalAlignment.Center : align == ParagraphAlignment.Right ? HorizontalAlignment.Right : HorizontalAlignment.Left;
        }
    }

    public partial class CharacterPropertiesBase
    {
        public string FontName { get; set; }
        public float? FontSize { get; set; }
        public bool? Bold { get; set; }
        public bool? Italic { get; set; }
        public UnderlineType? Underline { get; set; }
        public Color? ForeColor { get; set; }
        public Color? BackColor { get; set; }
    }

    public partial class CharacterProperties : CharacterPropertiesBase
    {
        internal CharacterProperties(DocumentRange range) { Range = range; }
        internal DocumentRange Range { get; private set; }
    }

    public partial class ParagraphPropertiesBase
    {
        public ParagraphAlignment? Alignment { get; set; }
        public ParagraphLineSpacing? LineSpacingType { get; set; }
        public float? SpacingBefore { get; set; }
        public float? SpacingAfter { get; set; }
        public float? LeftIndent { get; set; }
    }

    public partial class ParagraphProperties : ParagraphPropertiesBase
    {
        internal ParagraphProperties(DocumentRange range) { Range = range; }
        internal DocumentRange Range { get; private set; }
        public ParagraphStyle Style { get; set; }
    }

    public partial class ParagraphStyle : ParagraphPropertiesBase
    {
        public string Name { get; set; }
        public ParagraphStyle Parent { get; set; }
        public string FontName { get; set; }
        public float? FontSize { get; set; }
        public bool? Bold { get; set; }
        public bool? Italic { get; set; }
        public Color? ForeColor { get; set; }
    }

    public partial class ParagraphStyleCollection : IEnumerable<ParagraphStyle>
    {
        readonly List<ParagraphStyle> _items = new List<ParagraphStyle>();
        public ParagraphStyle CreateNew() { return new ParagraphStyle(); }
        public void Add(ParagraphStyle style) { _items.Add(style); }
        public ParagraphStyle this[string name] { get { return _items.FirstOrDefault(s => s.Name == name); } }
        public int Count { get { return _items.Count; } }
        public IEnumerator<ParagraphStyle> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    public partial class TableBorder
    {
        public Color LineColor { get; set; } = Color.Black;
        public TableBorderLineStyle LineStyle { get; set; } = TableBorderLineStyle.Single;
        public float LineThickness { get; set; } = 1f;
    }

    public partial class TableBorders
    {
        public TableBorder Top { get; } = new TableBorder();
        public TableBorder Bottom { get; } = new TableBorder();
        public TableBorder Left { get; } = new TableBorder();
        public TableBorder Right { get; } = new TableBorder();
        public TableBorder InsideHorizontalBorder { get; } = new TableBorder();
        public TableBorder InsideVerticalBorder { get; } = new TableBorder();
    }

    public partial class TableCellBorders
    {
        public TableBorder Top { get; } = new TableBorder();
        public TableBorder Bottom { get; } = new TableBorder();
        public TableBorder Left { get; } = new TableBorder();
        public TableBorder Right { get; } = new TableBorder();
    }

    public partial class TableStyle : ParagraphStyle
    {
        public new TableStyle Parent { get; set; }
        public Color TableBackgroundColor { get; set; }
        public Color CellBackgroundColor { get; set; }
        public TableCellVerticalAlignment VerticalAlignment { get; set; }
        public TableBorders TableBorders { get; } = new TableBorders();
    }

    public partial class TableStyleCollection : IEnumerable<TableStyle>
    {
        readonly List<TableStyle> _items = new List<TableStyle>();
        public TableStyle CreateNew() { return new TableStyle(); }
        public void Add(TableStyle style) { _items.Add(style); }
        public TableStyle this[string name] { get { return _items.FirstOrDefault(s => s.Name == name); } }
        public int Count { get { return _items.Count; } }
        public IEnumerator<TableStyle> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    /// <summary>A table laid out as text: each cell's text ends with a tab, the last cell of a row with a line break.</summary>
    public partial class Table
    {
        internal readonly SubDocument Doc;
        internal readonly List<List<DocumentPosition>> CellStarts = new List<List<DocumentPosition>>();
        internal DocumentPosition EndPos;

        internal Table(SubDocument doc, int at, int rows, int columns)
        {
            Doc = doc;
            var start = doc.Track(at);
            var row = string.Concat(Enumerable.Repeat("\t", Math.Max(1, columns) - 1)) + "\n";
            doc.Edit(at, 0, string.Concat(Enumerable.Repeat(row, Math.Max(1, rows))), false);
            for (int r = 0; r < rows; r++) CellStarts.Add(Enumerable.Range(0, columns).Select(c => doc.Track(at + r * row.Length + c)).ToList());
            EndPos = doc.Track(at + rows * row.Length);
            Rows = new TableRowCollection(this);
        }

        public TableRowCollection Rows { get; private set; }
        public TableCell this[int row, int column] { get { return Rows[row].Cells[column]; } }
        public TableCell Cell(int row, int column) { return this[row, column]; }
        public DocumentRange Range { get { return new DocumentRange(CellStarts[0][0], EndPos); } }
        public TableStyle Style { get; set; }
        /// <summary>
        /// In this stub, paddings, borders, the style, row heights and cell colours are only
        /// stored. DevExpress lays them out and draws them.
        /// </summary>
        public float TopPadding { get; set; }
        public float BottomPadding { get; set; }
        public float LeftPadding { get; set; }
        public float RightPadding { get; set; }
        public TableBorders Borders { get; } = new TableBorders();
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }

    public partial class TableRowCollection : IEnumerable<TableRow>
    {
        readonly Table _table;
        internal TableRowCollection(Table table) { _table = table; }
        public int Count { get { return _table.CellStarts.Count; } }
        public TableRow this[int index] { get { return new TableRow(_table, index); } }
        public TableRow First { get { return this[0]; } }
        public TableRow Last { get { return this[Count - 1]; } }
        /// <summary>Adds an empty row at the end of the table.</summary>
        public TableRow Append()
        {
            int columns = _table.CellStarts[0].Count;
            int at = _table.EndPos.Offset;
            var row = string.Concat(Enumerable.Repeat("\t", columns - 1)) + "\n";
            var end = _table.EndPos;
            _table.Doc.Edit(at, 0, row, false);
            _table.CellStarts.Add(Enumerable.Range(0, columns).Select(c => _table.Doc.Track(at + c)).ToList());
            _table.EndPos = _table.Doc.Track(at + row.Length);
            return Last;
        }
        public IEnumerator<TableRow> GetEnumerator() { for (int i = 0; i < Count; i++) yield return this[i]; }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class TableRow
    {
        readonly Table _table; readonly int _index;
        internal TableRow(Table table, int index) { _table = table; _index = index; }
        public TableCellCollection Cells { get { return new TableCellCollection(_table, _index); } }
        public int Index { get { return _index; } }
        public float Height { get; set; }
        public HeightType HeightType { get; set; }
        public DocumentRange Range
        {
            get
            {
                var end = _index + 1 < _table.CellStarts.Count ? _table.CellStarts[_index + 1][0] : _table.EndPos;
                return new DocumentRange(_table.CellStarts[_index][0], end);
            }
        }
    }

    public partial class TableCellCollection : IEnumerable<TableCell>
    {
        readonly Table _table; readonly int _row;
        internal TableCellCollection(Table table, int row) { _table = table; _row = row; }
        public int Count { get { return _table.CellStarts[_row].Count; } }
        public TableCell this[int index] { get { return new TableCell(_table, _row, index); } }
        public IEnumerator<TableCell> GetEnumerator() { for (int i = 0; i < Count; i++) yield return this[i]; }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class TableCell
    {
        readonly Table _table; readonly int _row, _col;
        internal TableCell(Table table, int row, int col) { _table = table; _row = row; _col = col; }
        /// <summary>The cell's text, up to its closing tab or line break.</summary>
        public DocumentRange Range
        {
            get
            {
                var start = _table.CellStarts[_row][_col];
                var next = _col + 1 < _table.CellStarts[_row].Count ? _table.CellStarts[_row][_col + 1] : _row + 1 < _table.CellStarts.Count ? _table.CellStarts[_row + 1][0] : _table.EndPos;
                return new DocumentRange(start, _table.Doc.Track(next.Offset - 1));
            }
        }
        public DocumentRange ContentRange { get { return Range; } }
        public TableCellVerticalAlignment VerticalAlignment { get; set; }
        public Color BackgroundColor { get; set; }
        public TableCellBorders Borders { get; } = new TableCellBorders();
        public TableRow Row { get { return new TableRow(_table, _row); } }
        public int Index { get { return _col; } }
    }

    public partial class TableCollection : IEnumerable<Table>
    {
        readonly SubDocument _doc;
        readonly List<Table> _items = new List<Table>();
        internal TableCollection(SubDocument doc) { _doc = doc; }
        public int Count { get { return _items.Count; } }
        public Table this[int index] { get { return _items[index]; } }
        public Table Create(DocumentPosition pos, int rows, int columns) { return Create(pos, rows, columns, AutoFitBehaviorType.AutoFitToContents); }
        /// <summary>
        /// The auto-fit behaviour is ignored in this stub. DevExpress sizes the columns by it.
        /// </summary>
        public Table Create(DocumentPosition pos, int rows, int columns, AutoFitBehaviorType autoFit)
        {
            var t = new Table(_doc, pos.Offset, rows, columns);
            _items.Add(t);
            return t;
        }
        public IEnumerator<Table> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    public partial class DocumentVariableCollection : IEnumerable
    {
        readonly List<KeyValuePair<string, object>> _items = new List<KeyValuePair<string, object>>();
        public int Count { get { return _items.Count; } }
        /// <summary>The value of a variable, or Nothing when the document has none of that name.</summary>
        public object this[string name] { get { var i = _items.FindIndex(kv => kv.Key == name); return i < 0 ? null : _items[i].Value; } set { Add(name, value); } }
        public object this[int index] { get { return _items[index].Value; } }
        public void Add(string name, object value)
        {
            int i = _items.FindIndex(kv => kv.Key == name);
            if (i >= 0) _items[i] = new KeyValuePair<string, object>(name, value); else _items.Add(new KeyValuePair<string, object>(name, value));
        }
        public void Remove(string name) { _items.RemoveAll(kv => kv.Key == name); }
        public void Clear() { _items.Clear(); }
        public IEnumerable<string> GetVariableNames() { return _items.Select(kv => kv.Key).ToList(); }
        public IEnumerator GetEnumerator() { return _items.GetEnumerator(); }
    }

    public partial class ParagraphCollection
    {
        readonly SubDocument _doc;
        internal ParagraphCollection(SubDocument doc) { _doc = doc; }
        public int Count { get { return _doc.Text.Split('\n').Length; } }
        /// <summary>Starts a new paragraph at the position: a mark goes in there, and the paragraph it ends is returned.</summary>
        public Paragraph Insert(DocumentPosition pos) { int at = pos.Offset; _doc.Edit(at, 0, "\n", false); return Paragraph.Ending(_doc, at); }
        public void Append() { _doc.Edit(_doc.Length, 0, "\n", false); }
    }
}
