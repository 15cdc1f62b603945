// Stand-in for DevExpress.XtraGrid.GridControl: a DataGridView that shows the rows of its main view.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid
{
    public partial class GridControl : DataGridView, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        public const int AutoFilterRowHandle = int.MinValue + 2;

        object _dataSource;
        string _dataMember = "";
        BaseView _mainView;
        int _updateLock;
        bool _syncing;
        internal List<int> DisplayHandles = new List<int>();

        public GridControl()
        {
            AutoGenerateColumns = false;
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            RowHeadersVisible = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            ViewCollection = new ViewRepositoryCollection(this);
            LevelTree = new GridLevelTree(this);
            RepositoryItems = new RepositoryItemCollection();
            EmbeddedNavigator = new GridControlNavigator(this);
            CurrentCellChanged += OnGridCurrentCellChanged;
            CellValueChanged += OnGridCellValueChanged;
            CellBeginEdit += OnGridCellBeginEdit;
            CellClick += OnGridCellClick;
            CellDoubleClick += (s, e) => { if (DefaultView != null) DefaultView.RaiseDoubleClick(e); };
            SelectionChanged += OnGridSelectionChanged;
            UserAddedRow += OnGridUserAddedRow;
            RowValidating += OnGridRowValidating;
            KeyDown += (s, e) => { if (DefaultView != null) DefaultView.RaiseKeyDown(e); };
            KeyUp += (s, e) => { if (DefaultView != null) DefaultView.RaiseKeyUp(e); };
            MouseDown += (s, e) => { if (DefaultView != null) DefaultView.RaiseMouseDown(e); };
            MouseMove += (s, e) => { if (DefaultView != null) DefaultView.RaiseMouseMove(e); };
            MouseUp += (s, e) =>
            {
                if (DefaultView != null) DefaultView.RaiseMouseUp(e);
                if (e.Button == MouseButtons.Right) (DefaultView as GridView)?.RaisePopupMenu(e.Location);
            };
            DataError += (s, e) => { e.ThrowException = false; };
            ColumnHeaderMouseClick += OnGridColumnHeaderClick;
            ColumnWidthChanged += (s, e) => KeepUserLayout();
            // A check box cell takes its new value at once, as the grid's check editor does.
            CurrentCellDirtyStateChanged += (s, e) => { if (!_syncing && CurrentCell is DataGridViewCheckBoxCell && IsCurrentCellDirty) CommitEdit(DataGridViewDataErrorContexts.Commit); };
            ColumnDisplayIndexChanged += (s, e) => KeepUserLayout();
            CellPainting += (s, e) => { if (MainView is ColumnView v && e.ColumnIndex >= 0) v.CustomPaintCell(e, e.RowIndex < 0 ? InvalidRowHandle : HandleOfRow(e.RowIndex), ColumnOf(e.ColumnIndex)); };
        }

        [DefaultValue(null), AttributeProvider(typeof(IListSource))]
        public new object DataSource
        {
            get { return _dataSource; }
            set
            {
                if (ReferenceEquals(_dataSource, value)) return;
                _dataSource = value;
                OnDataSourceChanged();
            }
        }

        [DefaultValue("")]
        public new string DataMember
        {
            get { return _dataMember; }
            set { _dataMember = value ?? ""; OnDataSourceChanged(); }
        }

        void OnDataSourceChanged()
        {
            foreach (BaseView v in ViewCollection.ToArray())
                if (v.GridControl == this && (v == MainView)) v.OnGridDataSourceChanged();
        }

        public BaseView MainView
        {
            get { return _mainView; }
            set
            {
                _mainView = value;
                if (value != null)
                {
                    if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                    value.GridControl = this;
                    value.OnGridDataSourceChanged();
                }
            }
        }
        public BaseView DefaultView => MainView;
        internal BindingSource CurrencySource => _dataSource as BindingSource;
        /// <summary>
        /// This stub always gives the main view and ignores any value set, unlike DevExpress, where
        /// the focused view can be a detail view and setting this property moves focus to that
        /// view.
        /// </summary>
        public BaseView FocusedView { get { return MainView; } set { } }
        public ViewRepositoryCollection ViewCollection { get; private set; }
        public BaseView[] Views => ViewCollection.ToArray();
        public GridLevelTree LevelTree { get; private set; }
        public RepositoryItemCollection RepositoryItems { get; private set; }
        public PersistentRepository ExternalRepository { get; set; }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public GridControlNavigator EmbeddedNavigator { get; private set; }
        bool _useNavigator;
        public bool UseEmbeddedNavigator
        {
            get { return _useNavigator; }
            set { _useNavigator = value; if (!_initializing) EmbeddedNavigator.Show(value && EmbeddedNavigator.Visible); }
        }
        bool _initializing;
        public bool ShowOnlyPredefinedDetails { get; set; }
        public object MenuManager { get; set; }
        public DevExpress.Utils.ToolTipController ToolTipController { get; set; }

        public void BeginUpdate() { _updateLock++; }
        public void EndUpdate()
        {
            if (_updateLock > 0 && --_updateLock == 0)
            {
                if (MainView is ColumnView cv) RebuildColumns(cv);
                RefreshDataSource();
            }
        }
        internal bool IsUpdateLocked => _updateLock > 0;
        public void BeginInit() { _updateLock++; _initializing = true; }
        public void EndInit()
        {
            _initializing = false;
            if (MainView == null) MainView = CreateDefaultView();
            EmbeddedNavigator.Show(_useNavigator && EmbeddedNavigator.Visible);
            EndUpdate();
        }
        public void ForceInitialize() { if (MainView == null) MainView = CreateDefaultView(); else RefreshDataSource(); }
        public void RefreshDataSource() { if (MainView != null) MainView.RefreshData(); }

        /// <summary>
        /// A fixed true in this stub, unlike DevExpress, where this is false when the printing
        /// library is not available.
        /// </summary>
        public bool IsPrintingAvailable => true;
        public void ShowPrintPreview() { if (MainView != null) MainView.ShowPrintPreview(); }
        /// <summary>
        /// This stub shows the same preview as ShowPrintPreview, unlike DevExpress, which opens a
        /// preview window with a ribbon toolbar.
        /// </summary>
        public void ShowRibbonPrintPreview() { ShowPrintPreview(); }
        public void Print() { if (MainView != null) MainView.Print(); }
        public void ExportToXls(string filePath) { MainView?.ExportToXls(filePath); }
        public void ExportToXlsx(string filePath) { MainView?.ExportToXlsx(filePath); }
        public void ExportToXlsx(string filePath, DevExpress.XtraPrinting.XlsxExportOptions options) { MainView?.ExportToXlsx(filePath, options); }
        public void ExportToCsv(string filePath) { MainView?.ExportToCsv(filePath); }
        public void ExportToPdf(string filePath) { MainView?.ExportToPdf(filePath); }

        // ---- the drawing grid: columns and rows copied from the main view ----
        internal void RebuildColumns(ColumnView view)
        {
            if (view != MainView) return;
            _syncing = true;
            try
            {
                Columns.Clear();
                foreach (GridColumn c in view.VisibleColumns)
                {
                    DataGridViewColumn col;
                    if (c.ColumnType == typeof(bool) || c.UnboundType == DevExpress.Data.UnboundColumnType.Boolean)
                        col = new DataGridViewCheckBoxColumn();
                    else
                        col = new DataGridViewTextBoxColumn();
                    col.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name;
                    col.HeaderText = c.GetCaption();
                    col.Width = Math.Max(c.Width, 5);
                    // With an auto filter row the cells of every column take text; data cells are kept from editing on BeginEdit.
                    col.ReadOnly = !c.CanEdit && !view.ShowsAutoFilterRow;
                    col.Tag = c;
                    col.SortMode = DataGridViewColumnSortMode.Programmatic;
                    Columns.Add(col);
                }
                ReadOnly = !view.IsEditable && !view.ShowsAutoFilterRow;
                AllowUserToOrderColumns = !(view is GridView gv) || gv.OptionsCustomization.AllowColumnMoving;
                MultiSelect = view.IsMultiSelect;
            }
            finally { _syncing = false; }
        }

        static bool HoldsValue(DataGridViewColumn c) => c is DataGridViewCheckBoxColumn;

        internal void RebuildRows(ColumnView view)
        {
            if (view != MainView || IsUpdateLocked) return;
            if (Columns.Count == 0 && view.VisibleColumns.Count > 0) RebuildColumns(view);
            _syncing = true;
            try
            {
                Rows.Clear();
                DisplayHandles = view.GetDisplayHandles();
                // A grid without columns shows no rows.
                if (Columns.Count == 0) return;
                var rows = new DataGridViewRow[DisplayHandles.Count];
                for (int r = 0; r < rows.Length; r++)
                {
                    rows[r] = new DataGridViewRow();
                    rows[r].CreateCells(this, CellValues(view, DisplayHandles[r]));
                    if (DisplayHandles[r] == AutoFilterRowHandle) rows[r].DefaultCellStyle.BackColor = System.Drawing.Color.LightYellow;
                    else if (DisplayHandles[r] == NewItemRowHandle && !view.IsAddingRow) rows[r].DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke;
                    else view.StyleRow(DisplayHandles[r], rows[r], Columns);
                }
                Rows.AddRange(rows);
                SyncCurrentCell(view);
            }
            finally { _syncing = false; }
        }

        object[] CellValues(ColumnView view, int handle)
        {
            var values = new object[Columns.Count];
            for (int i = 0; i < Columns.Count; i++)
            {
                var c = (GridColumn)Columns[i].Tag;
                if (handle == AutoFilterRowHandle) { values[i] = HoldsValue(Columns[i]) ? null : view.GetAutoFilterText(c); continue; }
                values[i] = HoldsValue(Columns[i]) ? view.GetRowCellValue(handle, c) : view.GetRowCellDisplayText(handle, c);
            }
            return values;
        }

        /// <summary>Shows a row's values again after they changed.</summary>
        internal void RefreshRowCells(ColumnView view, int handle)
        {
            if (view != MainView || IsUpdateLocked) return;
            int r = DisplayHandles.IndexOf(handle);
            if (r < 0 || r >= Rows.Count) { RebuildRows(view); return; }
            bool old = _syncing;
            _syncing = true;
            try
            {
                var values = CellValues(view, handle);
                var row = Rows[r];
                for (int i = 0; i < values.Length && i < row.Cells.Count; i++) row.Cells[i].Value = values[i];
                view.StyleRow(handle, row, Columns);
            }
            finally { _syncing = old; }
        }

        internal void SyncCurrentCell(ColumnView view)
        {
            if (view != MainView) return;
            int i = DisplayHandles.IndexOf(view.FocusedRowHandle);
            bool old = _syncing;
            _syncing = true;
            try
            {
                if (i >= 0 && i < Rows.Count && Columns.Count > 0)
                {
                    int ci = 0;
                    if (view.FocusedColumn != null)
                        for (int k = 0; k < Columns.Count; k++) if (Columns[k].Tag == view.FocusedColumn) ci = k;
                    try { CurrentCell = Rows[i].Cells[ci]; } catch (InvalidOperationException) { }
                }
            }
            finally { _syncing = old; }
        }

        Label _footer;
        /// <summary>Shows the view's footer text at the bottom of the grid (none when empty).</summary>
        internal void ShowFooter(string text)
        {
            if (string.IsNullOrEmpty(text)) { if (_footer != null) _footer.Visible = false; return; }
            if (_footer == null)
            {
                _footer = new Label { Dock = DockStyle.Bottom, AutoSize = false, Height = 20, TextAlign = System.Drawing.ContentAlignment.MiddleRight, BackColor = System.Drawing.SystemColors.Control };
                Controls.Add(_footer);
            }
            _footer.Text = text;
            _footer.Visible = true;
        }

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            (MainView as GridView)?.UpdateFindPanel();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            (MainView as ColumnView)?.RaiseEmptyForeground(e);
        }

        int HandleOfRow(int rowIndex) => rowIndex >= 0 && rowIndex < DisplayHandles.Count ? DisplayHandles[rowIndex] : InvalidRowHandle;
        GridColumn ColumnOf(int colIndex) => colIndex >= 0 && colIndex < Columns.Count ? Columns[colIndex].Tag as GridColumn : null;

        void OnGridCurrentCellChanged(object sender, EventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null || CurrentCell == null) return;
            view.FocusedColumn = ColumnOf(CurrentCell.ColumnIndex);
            var current = HandleOfRow(CurrentCell.RowIndex);
            if (current == AutoFilterRowHandle || (current == NewItemRowHandle && !view.IsAddingRow)) return;
            var shown = DisplayHandles;
            view.FocusedRowHandle = HandleOfRow(CurrentCell.RowIndex);
            // Posting the row left may have shown the rows anew in another order: the selection the grid makes next goes to the focused row.
            _rowsMoved = !ReferenceEquals(shown, DisplayHandles);
        }
        bool _rowsMoved;

        void OnGridCellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null) return;
            if (HandleOfRow(e.RowIndex) == AutoFilterRowHandle) return;
            if (!view.RaiseShowingEditor()) { e.Cancel = true; return; }
            // The cell's editor (CustomRowCellEdit may give another one) can be read-only.
            var editor = (view as GridView)?.GetRowCellRepositoryItem(HandleOfRow(e.RowIndex), ColumnOf(e.ColumnIndex));
            if (editor != null && editor.ReadOnly) e.Cancel = true;
        }

        void OnGridCellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null || e.RowIndex < 0 || e.ColumnIndex < 0) return;
            var handle = HandleOfRow(e.RowIndex);
            var column = ColumnOf(e.ColumnIndex);
            if (handle == InvalidRowHandle || column == null) return;
            if (handle == AutoFilterRowHandle)
            {
                var text = Convert.ToString(Rows[e.RowIndex].Cells[e.ColumnIndex].Value);
                // The rows are filtered again once the edit of the filter cell has ended.
                if (IsHandleCreated) BeginInvoke(new Action(() => view.SetAutoFilterText(column, text)));
                else view.SetAutoFilterText(column, text);
                return;
            }
            try
            {
                var value = Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
                // A lookup cell shows the display member: the typed text is turned back into the row's value member.
                var lookup = column.ColumnEdit as RepositoryItemLookUpEditBase;
                if (lookup != null && lookup.DataSource != null && value is string text)
                {
                    value = string.IsNullOrEmpty(text) ? null : lookup.GetKeyValueByDisplayText(text) ?? value;
                    // A column that holds the looked-up object itself (a reference) takes the lookup's row.
                    var row = value == null ? null : lookup.GetDataSourceRowByKeyValue(value);
                    if (row != null && !(value is string) && column.ColumnType.IsInstanceOfType(row) && !column.ColumnType.IsInstanceOfType(value)) value = row;
                }
                // Typing into the empty new item row starts a new row.
                if (handle == NewItemRowHandle && !view.IsAddingRow) view.AddNewRow();
                view.SetRowCellValue(handle, column, value);
                view.SetColumnError(column, null);
            }
            catch (Exception ex) when (ex is FormatException || ex is InvalidCastException || ex is ArgumentException || ex is OverflowException || ex is NotSupportedException)
            {
                // The typed text is no value of the column's type: the cell shows the old value again.
                view.SetColumnError(column, "Invalid value: " + ex.Message);
                RebuildRows(view);
            }
        }

        void OnGridCellClick(object sender, DataGridViewCellEventArgs e)
        {
            var view = MainView as GridView;
            if (_syncing || view == null || e.RowIndex < 0) return;
            view.RaiseRowClick(HandleOfRow(e.RowIndex), ColumnOf(e.ColumnIndex));
        }

        void OnGridSelectionChanged(object sender, EventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null || !view.IsMultiSelect) return;
            if (_rowsMoved)
            {
                // The grid clears its selection, then selects the row clicked by its place before the rows moved.
                if (SelectedRows.Count == 0) return;
                _rowsMoved = false;
                _syncing = true;
                try { ClearSelection(); int i = DisplayHandles.IndexOf(view.FocusedRowHandle); if (i >= 0) Rows[i].Selected = true; } finally { _syncing = false; }
            }
            view.SetSelectionFromGrid(SelectedRows.Cast<DataGridViewRow>().Select(r => HandleOfRow(r.Index)).Where(h => h != InvalidRowHandle));
        }

        void OnGridUserAddedRow(object sender, DataGridViewRowEventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null) return;
            view.AddNewRow();
        }

        /// <summary>Widths and order the user gave the columns go to the view's columns (so saved layouts keep them).</summary>
        void KeepUserLayout()
        {
            if (_syncing || !(MainView is ColumnView)) return;
            var shown = Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).ToList();
            for (int i = 0; i < shown.Count; i++) (shown[i].Tag as GridColumn)?.SetFromGrid(shown[i].Width, i);
        }

        /// <summary>A click on a column header sorts by the column (again: the other way); without Shift the other sorts go.</summary>
        void OnGridColumnHeaderClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            var view = MainView as GridView;
            var column = ColumnOf(e.ColumnIndex);
            if (_syncing || view == null || column == null || e.Button != MouseButtons.Left) return;
            if (!view.OptionsCustomization.AllowSort || column.OptionsColumn.AllowSort == DevExpress.Utils.DefaultBoolean.False) return;
            // Ctrl is not checked here, unlike DevExpress, where a Ctrl+click on a column header
            // removes sorting by that column instead of reversing it.
            var order = column.SortOrder == DevExpress.Data.ColumnSortOrder.Ascending ? DevExpress.Data.ColumnSortOrder.Descending : DevExpress.Data.ColumnSortOrder.Ascending;
            view.BeginUpdate();
            if ((ModifierKeys & Keys.Shift) == 0)
                foreach (GridColumn c in view.Columns) if (c != column && c.GroupIndex < 0) c.SortOrder = DevExpress.Data.ColumnSortOrder.None;
            column.SortOrder = order;
            view.EndUpdate();
        }

        void OnGridRowValidating(object sender, DataGridViewCellCancelEventArgs e)
        {
            var view = MainView as ColumnView;
            if (_syncing || view == null) return;
            if (!view.UpdateCurrentRow()) e.Cancel = true;
        }
    }

    public partial class ViewRepositoryCollection : CollectionBase
    {
        readonly GridControl _grid;
        internal ViewRepositoryCollection(GridControl grid) { _grid = grid; }
        public BaseView this[int index] => (BaseView)List[index];
        public void Add(BaseView view) { if (!List.Contains(view)) { List.Add(view); if (view.GridControl == null) view.GridControl = _grid; } }
        public void AddRange(BaseView[] views) { foreach (var v in views) Add(v); }
        public bool Contains(BaseView view) => List.Contains(view);
        public BaseView[] ToArray() => InnerList.Cast<BaseView>().ToArray();
    }

    public partial class GridLevelTree : GridLevelNode
    {
        internal GridLevelTree(GridControl grid) { Grid = grid; }
        public GridControl Grid { get; private set; }
    }

    public partial class GridLevelNode
    {
        public GridLevelNode() { Nodes = new GridLevelNodeCollection(); }
        public BaseView LevelTemplate { get; set; }
        public string RelationName { get; set; }
        public GridLevelNodeCollection Nodes { get; private set; }
    }

    public partial class GridLevelNodeCollection : CollectionBase
    {
        public GridLevelNode this[int index] => (GridLevelNode)List[index];
        public GridLevelNode this[string relationName] => InnerList.Cast<GridLevelNode>().FirstOrDefault(n => n.RelationName == relationName);
        public GridLevelNode Add(string relationName, BaseView template) { var n = new GridLevelNode { RelationName = relationName, LevelTemplate = template }; List.Add(n); return n; }
        public void Add(GridLevelNode node) { List.Add(node); }
        public void AddRange(GridLevelNode[] nodes) { foreach (var n in nodes) List.Add(n); }
    }
}
