/*
 * Builds content from an XPO XPView inside a DevExpress RichEditControl document.
 * LetterEditorDataGridTableDX writes a bold title at a given position, creates a table with one
 * header row of the view's property names and one row per record, then colours the header and
 * alternating data rows. Its table style, grid style and three row formats are built once in the
 * constructor and then read during CreateTable. LetterEditorTableRowFormatDX holds one row's look
 * and registers a named paragraph style in the document, which is later found again by that name.
 * LetterEditorDataListCommaDelimited turns the view's first column into one comma-separated
 * string.
 */
using System;
using System.Drawing;
using DevExpress.Xpo;
using DevExpress.XtraRichEdit.API.Native;
using DevExpress.Office.Utils;
using DevExpress.XtraRichEdit;

namespace vellaLix.UI
{
    /// <summary>
    /// Renders the view as a titled grid table at CurrentPos; construct it, then call CreateTable,
    /// which sets TableMaster before the fill and styling methods use it.
    /// </summary>
    public class LetterEditorDataGridTableDX
    {
        private string _Title;

        /// <summary>
        /// Set by CreateTable; FillTable and the Apply methods read it, so it is null until
        /// CreateTable has run.
        /// </summary>
        private Table _TableMaster;
        private TableStyle _GridStyle;
        private TableBorders _AllBorders;
        private TableBorder _NormalBorder;
        /// <summary>
        /// Where the title is inserted; the table is then created at the end of the title's range.
        /// </summary>
        private DocumentPosition _CurrentPos;
        private XPView _TableData;
        private RichEditControl _Editor;
        private TableStyle _TableStyleNormal;

        private LetterEditorTableRowFormatDX _HeaderRowStyle;
        private LetterEditorTableRowFormatDX _AlrternateRowStyle;
        private LetterEditorTableRowFormatDX _NormalRowStyle;

        public string Title
        {
            get { return _Title; }
            set
            {
                _Title = value;
            }
        }

        /// <summary>
        /// Stores the inputs and builds all default styles at once, so every style property is
        /// filled before CreateTable runs.
        /// </summary>
        public LetterEditorDataGridTableDX(string title, RichEditControl theEditor, XPView view, DocumentPosition currentPosition)
        {
            Title = title;
            Editor = theEditor;
            TableData = view;
            CurrentPos = currentPosition;

            CreateDefaultStyles();
        }

        /// <summary>
        /// Each block runs only if its style is still null, so styles assigned beforehand are kept.
        /// Later steps depend on the names set here: CreateTable finds the grid style by
        /// GridStyle.Name, and the Apply methods find paragraph styles by each row format's
        /// ParagraphRowStyle.Name.
        /// </summary>
        void CreateDefaultStyles()
        {
            // Creat a Table Style
            if (TableStyleNormal == null)
            {
                // The base style, which gives Arial 11 pt; CreateTable also copies its font name
                // and size onto the title and the header captions.
                TableStyleNormal = this.Editor.Document.TableStyles.CreateNew();
                TableStyleNormal.LineSpacingType = ParagraphLineSpacing.Single;

                TableStyleNormal.FontName = "Arial";
                TableStyleNormal.FontSize = (float)11.0;
                TableStyleNormal.TableBackgroundColor = Color.White;
                TableStyleNormal.ForeColor = Color.Black;
                TableStyleNormal.Bold = false;
                TableStyleNormal.Italic = false;
                TableStyleNormal.Alignment = ParagraphAlignment.Left;
                TableStyleNormal.VerticalAlignment = TableCellVerticalAlignment.Center;
                TableStyleNormal.Name = "Table Style";

                this.Editor.Document.TableStyles.Add(TableStyleNormal);                
            }

            // Creat a grid Style
            if (GridStyle == null)
            {
                // Grid style for the whole table; it has Parent set to TableStyleNormal, so the
                // font and alignment come from there and only the borders and cell background are
                // set here.
                GridStyle = this.Editor.Document.TableStyles.CreateNew();

                GridStyle.CellBackgroundColor = Color.Transparent;
                GridStyle.VerticalAlignment = TableCellVerticalAlignment.Center;

                GridStyle.Name = "Grid Style";
                GridStyle.Parent = TableStyleNormal;

                // AllBorders refers to the style's own border set, so the edits below change
                // GridStyle directly.
                AllBorders = GridStyle.TableBorders;
                AllBorders.Top.LineColor = Color.Silver;
                AllBorders.Top.LineStyle = TableBorderLineStyle.Single;
                AllBorders.Top.LineThickness = (float).05;

                // The silver single top line becomes the pattern copied to the other outer edges
                // and to both inside borders, giving one uniform grid line.
                NormalBorder = AllBorders.Top;
                AllBorders.Top.LineColor = NormalBorder.LineColor;
                AllBorders.Top.LineStyle = NormalBorder.LineStyle;
                AllBorders.Top.LineThickness = NormalBorder.LineThickness;

                AllBorders.Left.LineColor = NormalBorder.LineColor;
                AllBorders.Left.LineStyle = NormalBorder.LineStyle;
                AllBorders.Left.LineThickness = NormalBorder.LineThickness;

                AllBorders.Right.LineColor = NormalBorder.LineColor;
                AllBorders.Right.LineStyle = NormalBorder.LineStyle;
                AllBorders.Right.LineThickness = NormalBorder.LineThickness;

                AllBorders.Bottom.LineColor = NormalBorder.LineColor;
                AllBorders.Bottom.LineStyle = NormalBorder.LineStyle;
                AllBorders.Bottom.LineThickness = NormalBorder.LineThickness;

                AllBorders.InsideVerticalBorder.LineColor = NormalBorder.LineColor;
                AllBorders.InsideVerticalBorder.LineStyle = NormalBorder.LineStyle;
                AllBorders.InsideVerticalBorder.LineThickness = NormalBorder.LineThickness;

                AllBorders.InsideHorizontalBorder.LineColor = NormalBorder.LineColor;
                AllBorders.InsideHorizontalBorder.LineStyle = NormalBorder.LineStyle;
                AllBorders.InsideHorizontalBorder.LineThickness = NormalBorder.LineThickness;

                this.Editor.Document.TableStyles.Add(GridStyle);
            }

            // The Header Row Style
            if (HeaderRowStyle == null)
            {
                // Header row: bold 14 pt centred captions on a DodgerBlue background, with a black
                // bottom border that ApplyHeaderStyle draws under each header cell.
                HeaderRowStyle = new LetterEditorTableRowFormatDX(this.Editor, "Header Row Style");

                // Height in document units, taken from 0.35 inch by Units.InchesToDocumentsF.
                HeaderRowStyle.RowHeight = Units.InchesToDocumentsF((float)0.35);
                HeaderRowStyle.RowHeightType = HeightType.Auto;
                HeaderRowStyle.RowBackColor = Color.DodgerBlue;

                HeaderRowStyle.ParagraphRowStyle.Bold = true;
                HeaderRowStyle.ParagraphRowStyle.FontSize = (float)14.0;
                HeaderRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center;

                HeaderRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center;
                HeaderRowStyle.BorderLineThickness = Units.InchesToDocumentsF((float)0.0025);
                HeaderRowStyle.BorderLineColor = Color.Black;
            }

            // The NORMAL Row Style
            if (NormalRowStyle == null)
            {
                // Style for odd data rows (table rows 1, 3, 5 and so on), with an OldLace
                // background; height, border and font name keep the defaults set by the row
                // format's constructor.
                NormalRowStyle = new LetterEditorTableRowFormatDX(this.Editor, "Normal Row Style");

                NormalRowStyle.RowHeightType = HeightType.AtLeast;
                NormalRowStyle.RowBackColor = Color.OldLace;

                NormalRowStyle.ParagraphRowStyle.FontSize = (float)11.0;
                NormalRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center;

                NormalRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center;
            }

            // The Alternate Row Style
            if (AlternateRowStyle == null)
            {
                // Style for even data rows (table rows 2, 4 and so on), LightSkyBlue with
                // SaddleBrown text.
                AlternateRowStyle = new LetterEditorTableRowFormatDX(this.Editor, "Alternate Row Style");

                AlternateRowStyle.RowHeightType = HeightType.AtLeast;
                AlternateRowStyle.RowBackColor = Color.LightSkyBlue;

                AlternateRowStyle.ParagraphRowStyle.ForeColor = Color.SaddleBrown;
                AlternateRowStyle.ParagraphRowStyle.Alignment = ParagraphAlignment.Center;

                AlternateRowStyle.VerticalAlignment = TableCellVerticalAlignment.Center;
            }
        }

        /// <summary>
        /// Writes the title, then the table, then the data rows, and only after that the header and
        /// row styling. The Apply methods walk the rows that exist at that moment, so they must
        /// come after the fill. Layout is suspended during the work, and the finally block resumes
        /// it even if a step throws.
        /// </summary>
        public void CreateTable()
        {
            // Insert the Title
            this.Editor.SuspendLayout();
            Document theDocument = this.Editor.Document;
            DocumentPosition pos = CurrentPos;
            // The title goes in as plain text at CurrentPos, and its returned range is then
            // reformatted as bold in the base style's font.
            DocumentRange rangeTitle = theDocument.InsertSingleLineText(pos, Title); // Insert the title inline with the mergedfield
            CharacterProperties formatTitle = theDocument.BeginUpdateCharacters(rangeTitle);

            formatTitle.FontName = TableStyleNormal.FontName;
            formatTitle.FontSize = TableStyleNormal.FontSize;
            formatTitle.Bold = true;
            theDocument.EndUpdateCharacters(formatTitle);

            // The table starts with one row, for the captions, and one column for each property of
            // the view; FillTable appends the data rows.
            TableMaster = theDocument.Tables.Create(rangeTitle.End, 1, this.TableData.Properties.Count, AutoFitBehaviorType.AutoFitToWindow);

            // BeginUpdate runs inside the try so that the finally block always pairs it with
            // EndUpdate.
            try
            {
                TableMaster.BeginUpdate();

                // Insert the first Row captions
                CharacterProperties formatTableCaption = theDocument.BeginUpdateCharacters(this.TableMaster.Range);
                formatTableCaption.FontSize = TableStyleNormal.FontSize;
                formatTableCaption.FontName = TableStyleNormal.FontName;
                theDocument.EndUpdateCharacters(formatTableCaption);
                // Header captions are the view's property names in property order, so column pCol
                // of each data row holds property pCol.
                for (int pCol = 0; pCol <= this.TableData.Properties.Count - 1; pCol++)
                {
                    theDocument.InsertText(TableMaster.Rows[0].Cells[pCol].Range.Start, this.TableData.Properties[pCol].Name);
                }

                // Appy the overall style
                this.TableMaster.Style = theDocument.TableStyles[GridStyle.Name];

                // Every side gets 0.05 inch of cell padding, converted to document units.
                this.TableMaster.TopPadding = Units.InchesToDocumentsF((float)0.05);
                this.TableMaster.BottomPadding = Units.InchesToDocumentsF((float)0.05);
                this.TableMaster.RightPadding = Units.InchesToDocumentsF((float)0.05);
                this.TableMaster.LeftPadding = Units.InchesToDocumentsF((float)0.05);

                // Fill the Table
                this.FillTable();

                ApplyHeaderStyle();
                ApplyAlternateRowStyle();
            }
            finally
            {
                // Ends the table update and resumes layout whether or not the styling threw.
                TableMaster.EndUpdate();
                this.Editor.ResumeLayout();
            }
        }

        /// <summary>
        /// Appends one table row per record in the view. Data record pRow goes into table row pRow
        /// + 1, because row 0 holds the captions, so this needs TableMaster to already exist with
        /// its header row. An empty view adds no rows.
        /// </summary>
        public void FillTable()
        {
            // A null cell value becomes an empty string, so each cell still gets text inserted.
            string rawValueStr = "";

            // Appending and filling in the same loop means row pRow + 1 exists before its cells
            // are written to.
            for (int pRow = 0; pRow <= this.TableData.Count - 1; pRow++)
            {
                this.TableMaster.Rows.Append();
                for (int pCol = 0; pCol <= this.TableData.Properties.Count - 1; pCol++)
                {
                    DocumentPosition positionCell = this.TableMaster[pRow + 1, pCol].Range.Start;
                    rawValueStr = this.TableData[pRow][pCol] == null ? "" : this.TableData[pRow][pCol].ToString();

                    // The column test ignores case and looks for "date" anywhere in the property
                    // name, so a name such as "UpdatedBy" also takes this branch.
                    if (this.TableData.Properties[pCol].Name.ToLower().Contains("date"))
                    {
                        Editor.Document.InsertSingleLineText(positionCell, string.Format(rawValueStr, "dd/MM/yyyy"));
                    }
                    else
                    {
                        Editor.Document.InsertSingleLineText(positionCell, rawValueStr);
                    }
                }
            }
        }

        /// <summary>
        /// Styles table row 0 from HeaderRowStyle: height and height type on the row, then vertical
        /// alignment, background and bottom border on each cell, and finally the header paragraph
        /// style over the row's whole range.
        /// </summary>
        public void ApplyHeaderStyle()
        {
            Document theDocument = this.Editor.Document;
            Table theMasterTable = this.TableMaster;

            theMasterTable.Rows.First.Height = HeaderRowStyle.RowHeight;
            theMasterTable.Rows.First.HeightType = HeaderRowStyle.RowHeightType;

            foreach (TableCell aCell in theMasterTable.Rows.First.Cells)
            {
                aCell.VerticalAlignment = HeaderRowStyle.VerticalAlignment;
                aCell.BackgroundColor = HeaderRowStyle.RowBackColor;

                aCell.Borders.Bottom.LineThickness = HeaderRowStyle.BorderLineThickness;
                aCell.Borders.Bottom.LineColor = HeaderRowStyle.BorderLineColor;
                aCell.Borders.Bottom.LineStyle = HeaderRowStyle.BorderLineStyle;

            }

            ParagraphProperties theProperties = theDocument.BeginUpdateParagraphs(theMasterTable.Rows.First.Range);
            // The paragraph style is looked up by the name given to it in the row format's
            // constructor, where that style was added to the document.
            theProperties.Style = theDocument.ParagraphStyles[HeaderRowStyle.ParagraphRowStyle.Name];
            theDocument.EndUpdateParagraphs(theProperties);
        }

        /// <summary>
        /// Styles every data row, starting at table row 1 so the header is not touched. Odd rows
        /// take NormalRowStyle and even rows take AlternateRowStyle. For example, in a table with
        /// rows 0 to 4, rows 1 and 3 are normal, and rows 2 and 4 are alternate.
        /// </summary>
        public void ApplyAlternateRowStyle()
        {
            Document theDocument = this.Editor.Document;
            Table theMasterTable = this.TableMaster;

            // If there are no data rows, Rows.Count is 1 and the loop body never runs.
            for (int pRow = 1; pRow <= theMasterTable.Rows.Count - 1; pRow++)
            {
                theMasterTable.Rows[pRow].Height = pRow % 2 == 0 ? AlternateRowStyle.RowHeight : NormalRowStyle.RowHeight;
                theMasterTable.Rows[pRow].HeightType = pRow % 2 == 0 ? AlternateRowStyle.RowHeightType : NormalRowStyle.RowHeightType;

                for (int pCol = 0; pCol <= theMasterTable.Rows[pRow].Cells.Count - 1; pCol++)
                {
                    theMasterTable.Rows[pRow].Cells[pCol].VerticalAlignment = pRow % 2 == 0 ? AlternateRowStyle.VerticalAlignment : NormalRowStyle.VerticalAlignment;
                    theMasterTable.Rows[pRow].Cells[pCol].BackgroundColor = pRow % 2 == 0 ? AlternateRowStyle.RowBackColor : NormalRowStyle.RowBackColor;

                    if (pRow != theMasterTable.Rows.Count - 1)
                    {
                        theMasterTable.Rows[pRow].Cells[pCol].Borders.Bottom.LineThickness = pRow % 2 == 0 ? AlternateRowStyle.BorderLineThickness : NormalRowStyle.BorderLineThickness;
                        theMasterTable.Rows[pRow].Cells[pCol].Borders.Bottom.LineColor = pRow % 2 == 0 ? AlternateRowStyle.BorderLineColor : NormalRowStyle.BorderLineColor;
                        theMasterTable.Rows[pRow].Cells[pCol].Borders.Bottom.LineStyle = pRow % 2 == 0 ? AlternateRowStyle.BorderLineStyle : NormalRowStyle.BorderLineStyle;
                    }
                }

                //Set the Cell the to correct paragraph style
                ParagraphProperties theProperties = theDocument.BeginUpdateParagraphs(theMasterTable.Rows[pRow].Range);
                // Each row's paragraph style is found by name in the document, using the same
                // parity rule as the cell formatting above.
                theProperties.Style = pRow % 2 == 0 ? theDocument.ParagraphStyles[AlternateRowStyle.ParagraphRowStyle.Name] : theDocument.ParagraphStyles[NormalRowStyle.ParagraphRowStyle.Name];
                theDocument.EndUpdateParagraphs(theProperties);
            }
        }

        #region "PROPERTIES"
        public RichEditControl Editor
        {
            get { return _Editor; }
            set { _Editor = value; }
        }
        public DocumentPosition CurrentPos
        {
            get { return _CurrentPos; }
            set { _CurrentPos = value; }
        }
        public XPView TableData
        {
            get { return _TableData; }
            set { _TableData = value; }
        }
        public Table TableMaster
        {
            get { return _TableMaster; }
            set { _TableMaster = value; }
        }
        public TableStyle TableStyleNormal
        {
            get { return _TableStyleNormal; }
            set { _TableStyleNormal = value; }
        }
        public TableStyle GridStyle
        {
            get { return _GridStyle; }
            set { _GridStyle = value; }
        }
        public TableBorders AllBorders
        {
            get { return _AllBorders; }
            set { _AllBorders = value; }
        }
        public TableBorder NormalBorder
        {
            get { return _NormalBorder; }
            set { _NormalBorder = value; }
        }

        public LetterEditorTableRowFormatDX NormalRowStyle
        {
            get { return _NormalRowStyle; }
            set { _NormalRowStyle = value; }
        }

        public LetterEditorTableRowFormatDX AlternateRowStyle
        {
            get { return _AlrternateRowStyle; }
            set { _AlrternateRowStyle = value; }
        }

        public LetterEditorTableRowFormatDX HeaderRowStyle
        {
            get { return _HeaderRowStyle; }
            set { _HeaderRowStyle = value; }
        }
        #endregion

    }

    /// <summary>
    /// Holds one row's look: height and height type, background, cell vertical alignment, bottom
    /// border line, and a named paragraph style that is added to the document when the format is
    /// built.
    /// </summary>
    public class LetterEditorTableRowFormatDX
    {
        private Color _borderLineColor;
        private float _BorderLineThickness;
        private Color _RowBackColor;
        private TableBorderLineStyle _BorderLineStyle;
        private TableCellVerticalAlignment _VerticalAlignment;
        private ParagraphStyle _ParagraphRowStyle;
        private float _RowHeight;
        private HeightType _RowHeightType;

        /// <summary>
        /// Creates a paragraph style named after name, with Arial, black, left-aligned,
        /// single-spaced text and no spacing before or after, and adds it to the document straight
        /// away. The Apply methods later look this style up by that name, so the name must match
        /// the one used here.
        /// </summary>
        public LetterEditorTableRowFormatDX(RichEditControl theEditor, string name)
        {
            _borderLineColor = new Color();

            ParagraphRowStyle = theEditor.Document.ParagraphStyles.CreateNew();
            ParagraphRowStyle.Name = name;
            ParagraphRowStyle.Bold = false;
            ParagraphRowStyle.Italic = false;
            ParagraphRowStyle.FontName = "Arial";
            ParagraphRowStyle.ForeColor = Color.Black;
            ParagraphRowStyle.Alignment = ParagraphAlignment.Left;
            ParagraphRowStyle.LineSpacingType = ParagraphLineSpacing.Single;
            ParagraphRowStyle.SpacingAfter = 0;
            ParagraphRowStyle.SpacingBefore = 0;
            theEditor.Document.ParagraphStyles.Add(ParagraphRowStyle);

            RowHeight = Units.InchesToDocumentsF((float)0.2);
            RowHeightType = HeightType.Exact;

            // The first assignment is replaced straight away; Single is the style that stays.
            BorderLineStyle = new TableBorderLineStyle();
            BorderLineStyle = TableBorderLineStyle.Single;
            BorderLineColor = Color.Transparent;
            BorderLineThickness = Units.InchesToDocumentsF((float)0.0015);
        }

        public ParagraphStyle ParagraphRowStyle
        {
            get { return _ParagraphRowStyle; }
            set
            {
                _ParagraphRowStyle = value;
            }
        }

        public float RowHeight
        {
            get { return _RowHeight; }
            set
            {
                _RowHeight = value;
            }
        }

        public HeightType RowHeightType
        {
            get { return _RowHeightType; }
            set
            {
                _RowHeightType = value;
            }
        }

        public TableCellVerticalAlignment VerticalAlignment
        {
            get { return _VerticalAlignment; }
            set
            {
                _VerticalAlignment = value;
            }
        }


        public TableBorderLineStyle BorderLineStyle { get { return _BorderLineStyle; } set { _BorderLineStyle = value; } }
        public float BorderLineThickness { get { return _BorderLineThickness; } set { _BorderLineThickness = value; } }
        public Color BorderLineColor { get { return _borderLineColor; } set { _borderLineColor = value; } }

        public Color RowBackColor
        {
            get { return _RowBackColor; }
            set
            {
                _RowBackColor = value;
            }
        }
    }

    /// <summary>
    /// Builds a comma-separated string from the first column of each record in the view. The text
    /// is returned to the caller rather than written into the editor.
    /// </summary>
    public class LetterEditorDataListCommaDelimited
    {
        private string _Title;
        private DocumentPosition _CurrentPos;
        private XPView _TableData;
        private RichEditControl _Editor;
        private DocumentRange _currentRange;

        public DocumentRange CurrentRange
        {
            get { return _currentRange; }
            set { _currentRange = value; }
        }

        public string Title
        {
            get { return _Title; }
            set
            {
                _Title = value;
            }
        }

        /// <summary>
        /// Only stores its inputs; no document styles are created, unlike the grid table class.
        /// </summary>
        public LetterEditorDataListCommaDelimited(string title, RichEditControl theEditor, XPView view, DocumentRange rangeCurrent)
        {
            Title = title;
            Editor = theEditor;
            TableData = view;
            CurrentRange = rangeCurrent;
        }

        /// <summary>
        /// Takes the start of CurrentRange and returns whatever FillTable builds.
        /// </summary>
        public string CreateTable()
        {
            Document theDocument = this.Editor.Document;
            DocumentPosition pos = CurrentRange.Start;

            return this.FillTable(pos);
        }

        /// <summary>
        /// Joins column 0 of every record in row order. For example, the values A, B and C give "A,
        /// B, C", and an empty view gives "". The first record adds its value with no separator.
        /// Each later record adds ", " before its value, but adds nothing at all when its value is
        /// null, so the values A, null and C give "A, C".
        /// </summary>
        public string FillTable(DocumentPosition pos)
        {
            string rawValueStr = "";
            rawValueStr = "";

            for (int pRow = 0; pRow <= this.TableData.Count - 1; pRow++)
            {
                // Only the first record leaves out the leading separator. If the first value is
                // null, it adds an empty string, so a later value then starts the result with ",
                // ".
                if (pRow == 0)
                {
                    rawValueStr = rawValueStr + (this.TableData[pRow][0] == null ? "" : this.TableData[pRow][0].ToString());
                } else
                {
                    // String.Format puts the separator and the value together in one step, turning
                    // the value into text.
                    rawValueStr = rawValueStr + (this.TableData[pRow][0] == null ? "" : String.Format(", {0}", this.TableData[pRow][0]));
                }
            }

            return rawValueStr;
        }

        public RichEditControl Editor
        {
            get { return _Editor; }
            set { _Editor = value; }
        }
        public DocumentPosition CurrentPos
        {
            get { return _CurrentPos; }
            set { _CurrentPos = value; }
        }
        public XPView TableData
        {
            get { return _TableData; }
            set { _TableData = value; }
        }
    }
}
