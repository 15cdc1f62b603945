// Stand-in for DevExpress.XtraGrid.Views.Base.ColumnView: columns over a data source, with filter, sort, focus,
// selection, editing and summaries done on the source's rows.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.XtraGrid.Columns;
using System.Data;

namespace DevExpress.XtraGrid.Views.Base
{
    public abstract partial class ColumnView : BaseView
    {
        IList _list;
        IBindingList _bindingList;
        PropertyDescriptorCollection _props;
        List<int> _visible = new List<int>();
        readonly HashSet<int> _selected = new HashSet<int>();
        int _focused = GridControl.InvalidRowHandle;
        int _newItemIndex = -1;
        bool _rowModified;
        bool _inRefresh;
        CriteriaOperator _filter;
        string _findText = "";
        readonly Dictionary<string, object> _unboundValues = new Dictionary<string, object>();

        protected ColumnView()
        {
            Columns = new GridColumnCollection(this);
            SortInfo = new GridColumnSortInfoCollection(this);
            ActiveFilter = new ViewFilter(this);
            FormatConditions = new StyleFormatConditionCollection();
            FormatRules = new GridFormatRuleCollection();
        }

        public GridColumnCollection Columns { get; private set; }
        public GridColumnSortInfoCollection SortInfo { get; private set; }
        public ViewFilter ActiveFilter { get; private set; }
        public StyleFormatConditionCollection FormatConditions { get; private set; }
        public GridFormatRuleCollection FormatRules { get; private set; }
        public GridColumn FocusedColumn { get; set; }
        public object Images { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public ScrollVisibility VertScrollVisibility { get; set; }

        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event FocusedRowObjectChangedEventHandler FocusedRowObjectChanged;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event CustomColumnDataEventHandler CustomUnboundColumnData;
        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        public event CustomColumnSortEventHandler CustomColumnSort;
        public event ValidateRowEventHandler ValidateRow;
        public event InvalidRowExceptionEventHandler InvalidRowException;
        public event RowObjectEventHandler RowUpdated;
        public event DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler InitNewRow;
        public event CancelEventHandler ShowingEditor;
        public event EventHandler HiddenEditor;
        public event SelectionChangedEventHandler SelectionChanged;
        public event EventHandler ColumnFilterChanged;
        public event RowAllowEventHandler BeforeLeaveRow;

        public abstract bool IsEditable { get; }
        internal abstract bool IsMultiSelect { get; }
        internal abstract bool NewRowOnTop { get; }

        // ---- the data source ----
        public override object DataSource => _list;

        internal override void OnGridDataSourceChanged()
        {
            if (_bindingList != null) _bindingList.ListChanged -= OnListChanged;
            if (_currency != null) { _currency.PositionChanged -= OnCurrencyPositionChanged; _currency.AddingNew -= OnCurrencyAddingNew; _currency = null; }
            _list = null; _bindingList = null; _props = null;
            var ds = GridControl?.DataSource;
            if (ds != null)
            {
                try { _list = ds is IList l && string.IsNullOrEmpty(GridControl.DataMember) ? l : ListBindingHelper.GetList(ds, GridControl.DataMember) as IList; }
                catch (ArgumentException) { _list = null; ds = null; } // a data member the source does not have (yet) shows no rows
            }
            if (ds != null)
            {
                if (_list == null && ds is IEnumerable en) _list = en.Cast<object>().ToList();
                _props = _list == null ? null : ItemProperties(_list);
                _bindingList = _list as IBindingList;
                if (_bindingList != null) _bindingList.ListChanged += OnListChanged;
                _currency = GridControl.CurrencySource;
                if (_currency != null) { _currency.PositionChanged += OnCurrencyPositionChanged; _currency.AddingNew += OnCurrencyAddingNew; }
            }
            _selected.Clear();
            _newItemIndex = -1;
            _focused = GridControl.InvalidRowHandle;
            RaiseDataSourceChanged();
            GridControl?.RebuildColumns(this);
            RefreshData();
        }

        void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (_inRefresh) return;
            if (e.ListChangedType == ListChangedType.ItemAdded && _newItemIndex < 0 && _addingNew) _newItemIndex = e.NewIndex;
            if (e.ListChangedType == ListChangedType.ItemDeleted && _newItemIndex >= 0)
            {
                if (e.NewIndex == _newItemIndex) _newItemIndex = -1; else if (e.NewIndex < _newItemIndex) _newItemIndex--;
            }
            if (e.ListChangedType == ListChangedType.Reset || e.ListChangedType == ListChangedType.PropertyDescriptorChanged)
            {
                _props = _list == null ? null : ItemProperties(_list);
                if (!IsUpdateLocked) GridControl?.RebuildColumns(this);
            }
            if (e.ListChangedType == ListChangedType.ItemAdded && _currencyAddingNew)
            {
                // BindingSource.AddNew made the row: it is focused, as the grid follows its currency manager.
                _currencyAddingNew = false;
                RefreshData();
                FocusedRowHandle = GetRowHandle(e.NewIndex);
                return;
            }
            if (e.ListChangedType == ListChangedType.ItemChanged && !IsUpdateLocked)
            {
                var handle = GetRowHandle(e.NewIndex);
                if (handle != GridControl.InvalidRowHandle) GridControl?.RefreshRowCells(this, handle);
                return;
            }
            RefreshData();
        }
        bool _addingNew;

        void OnCurrencyPositionChanged(object sender, EventArgs e)
        {
            if (_syncPosition || _addingNew) return;
            var pos = GridControl.CurrencySource.Position;
            if (pos >= 0) FocusedRowHandle = GetRowHandle(pos);
        }
        bool _syncPosition;
        BindingSource _currency;
        bool _currencyAddingNew;
        void OnCurrencyAddingNew(object sender, AddingNewEventArgs e) { if (!_addingNew) _currencyAddingNew = true; }

        /// <summary>The properties of a list's rows: a typed list's own, else those of its item type (or first item).</summary>
        internal static PropertyDescriptorCollection ItemProperties(IList list)
        {
            if (list is ITypedList typed) return typed.GetItemProperties(null);
            var type = ListBindingHelper.GetListItemType(list);
            if ((type == null || type == typeof(object)) && list.Count > 0 && list[0] != null) return TypeDescriptor.GetProperties(list[0]);
            return TypeDescriptor.GetProperties(type ?? typeof(object));
        }

        internal PropertyDescriptor FindProperty(string name)
        {
            if (_props == null || string.IsNullOrEmpty(name)) return null;
            return _props.Find(name, false) ?? _props.Find(name, true);
        }

        internal Type GetColumnType(GridColumn column)
        {
            switch (column.UnboundType)
            {
                case UnboundColumnType.Boolean: return typeof(bool);
                case UnboundColumnType.Decimal: return typeof(decimal);
                case UnboundColumnType.Integer: return typeof(int);
                case UnboundColumnType.DateTime: return typeof(DateTime);
                case UnboundColumnType.String: return typeof(string);
                case UnboundColumnType.Object: return typeof(object);
            }
            var p = FindProperty(column.FieldName);
            if (p != null) return p.PropertyType;
            if (column.FieldName != null && column.FieldName.Contains("."))
            {
                Type t = null;
                foreach (var part in column.FieldName.Split('.'))
                {
                    var prop = t == null ? FindProperty(part) : TypeDescriptor.GetProperties(t).Find(part, true);
                    if (prop == null) return typeof(object);
                    t = prop.PropertyType;
                }
                return t ?? typeof(object);
            }
            return typeof(object);
        }

        static object ReadPath(object row, string path, PropertyDescriptor first)
        {
            if (row == null) return null;
            if (first != null) return first.GetValue(row);
            object value = row;
            foreach (var part in path.Split('.'))
            {
                if (value == null || value is DBNull) return null;
                var p = TypeDescriptor.GetProperties(value).Find(part, true);
                if (p == null) return null;
                value = p.GetValue(value);
            }
            return value;
        }

        // ---- row handles ----
        public override int RowCount => _visible.Count + (_newItemIndex >= 0 ? 1 : 0);
        public int DataRowCount => _visible.Count;
        public int SelectedRowsCount => GetSelectedRows().Length;

        int SourceIndex(int rowHandle)
        {
            if (rowHandle == GridControl.NewItemRowHandle) return _newItemIndex;
            if (rowHandle >= 0 && rowHandle < _visible.Count) return _visible[rowHandle];
            return -1;
        }

        public int GetDataSourceRowIndex(int rowHandle) => SourceIndex(rowHandle);
        public int GetRowHandle(int dataSourceIndex)
        {
            if (dataSourceIndex >= 0 && dataSourceIndex == _newItemIndex) return GridControl.NewItemRowHandle;
            int i = _visible.IndexOf(dataSourceIndex);
            return i >= 0 ? i : GridControl.InvalidRowHandle;
        }
        /// <summary>
        /// These treat a data row's handle as its visible index and give no visible index to group
        /// rows or to the new item row. In DevExpress, group rows take visible indexes too, so
        /// handles and visible indexes differ there once rows are grouped.
        /// </summary>
        public int GetVisibleRowHandle(int rowVisibleIndex) => rowVisibleIndex >= 0 && rowVisibleIndex < _visible.Count ? rowVisibleIndex : GridControl.InvalidRowHandle;
        public int GetVisibleIndex(int rowHandle) => IsValidRowHandle(rowHandle) && rowHandle >= 0 ? rowHandle : -1;
        public int GetNextVisibleRow(int rowVisibleIndex) => rowVisibleIndex + 1 < _visible.Count ? rowVisibleIndex + 1 : GridControl.InvalidRowHandle;
        public bool IsValidRowHandle(int rowHandle) => SourceIndex(rowHandle) >= 0;
        public bool IsDataRow(int rowHandle) => rowHandle >= 0 && rowHandle < _visible.Count;
        public bool IsNewItemRow(int rowHandle) => rowHandle == GridControl.NewItemRowHandle;

        internal List<int> GetDisplayHandles()
        {
            var handles = Enumerable.Range(0, _visible.Count).ToList();
            if (_newItemIndex >= 0 || ShowsNewItemRow) { if (NewRowOnTop) handles.Insert(0, GridControl.NewItemRowHandle); else handles.Add(GridControl.NewItemRowHandle); }
            if (ShowsAutoFilterRow) handles.Insert(0, GridControl.AutoFilterRowHandle);
            return handles;
        }

        // ---- the auto filter row: a text per column that the rows' cell texts must match ----
        readonly Dictionary<GridColumn, string> _autoFilter = new Dictionary<GridColumn, string>();
        internal virtual bool ShowsAutoFilterRow => false;
        /// <summary>An empty row the user types into to add a row (the new item row), shown while no row is being added.</summary>
        internal virtual bool ShowsNewItemRow => false;
        internal bool IsAddingRow => _newItemIndex >= 0;
        internal bool HasAutoFilter => _autoFilter.Count > 0;
        internal string GetAutoFilterText(GridColumn column) => column != null && _autoFilter.TryGetValue(column, out var t) ? t : "";
        internal void SetAutoFilterText(GridColumn column, string text)
        {
            if (column == null) return;
            if (string.IsNullOrEmpty(text)) _autoFilter.Remove(column); else _autoFilter[column] = text;
            RefreshData();
            ColumnFilterChanged?.Invoke(this, EventArgs.Empty);
        }

        bool FitsAutoFilter(int sourceIndex)
        {
            foreach (var f in _autoFilter)
            {
                var text = f.Key.FormatValue(GetCellValueBySource(sourceIndex, f.Key)) ?? "";
                switch (f.Key.OptionsFilter.AutoFilterCondition)
                {
                    case AutoFilterCondition.Contains:
                        if (text.IndexOf(f.Value, StringComparison.CurrentCultureIgnoreCase) < 0) return false; break;
                    case AutoFilterCondition.Equals:
                        if (!string.Equals(text, f.Value, StringComparison.CurrentCultureIgnoreCase)) return false; break;
                    default:
                        if (!text.StartsWith(f.Value, StringComparison.CurrentCultureIgnoreCase)) return false; break;
                }
            }
            return true;
        }

        // ---- rows and cells ----
        public object GetRow(int rowHandle)
        {
            int i = SourceIndex(rowHandle);
            return i >= 0 && _list != null && i < _list.Count ? _list[i] : null;
        }
        public object GetFocusedRow() => GetRow(FocusedRowHandle);
        public DataRow GetDataRow(int rowHandle) => (GetRow(rowHandle) as DataRowView)?.Row;
        public DataRow GetFocusedDataRow() => GetDataRow(FocusedRowHandle);
        public object GetListSourceRowCellValue(int listSourceRowIndex, GridColumn column) => GetCellValueBySource(listSourceRowIndex, column);
        public object GetListSourceRowCellValue(int listSourceRowIndex, string fieldName) => GetCellValueBySource(listSourceRowIndex, Columns.ColumnByFieldName(fieldName) ?? new GridColumn { FieldName = fieldName });

        object GetCellValueBySource(int sourceIndex, GridColumn column)
        {
            if (column == null || _list == null || sourceIndex < 0 || sourceIndex >= _list.Count) return null;
            var row = _list[sourceIndex];
            if (column.IsUnbound)
            {
                object stored;
                if (!_unboundValues.TryGetValue(UnboundKey(sourceIndex, column), out stored) && !string.IsNullOrEmpty(column.UnboundExpression))
                    stored = new DevExpress.Data.Filtering.Helpers.ExpressionEvaluator((row as DevExpress.Xpo.PersistentBase)?.Session)
                        .Evaluate(row, CriteriaOperator.Parse(column.UnboundExpression));
                var e = new CustomColumnDataEventArgs(column, sourceIndex, row, stored, true);
                CustomUnboundColumnData?.Invoke(this, e);
                return e.Value;
            }
            return ReadPath(row, column.FieldName, FindProperty(column.FieldName));
        }
        string UnboundKey(int sourceIndex, GridColumn column) => sourceIndex + "|" + column.FieldName;

        public object GetRowCellValue(int rowHandle, GridColumn column) => GetCellValueBySource(SourceIndex(rowHandle), column);
        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            var column = Columns.ColumnByFieldName(fieldName);
            if (column != null) return GetRowCellValue(rowHandle, column);
            int i = SourceIndex(rowHandle);
            if (i < 0 || _list == null) return null;
            return ReadPath(_list[i], fieldName, FindProperty(fieldName));
        }
        public object GetFocusedRowCellValue(GridColumn column) => GetRowCellValue(FocusedRowHandle, column);
        public object GetFocusedRowCellValue(string fieldName) => GetRowCellValue(FocusedRowHandle, fieldName);

        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            if (column == null) return "";
            var value = GetRowCellValue(rowHandle, column);
            var text = column.FormatValue(value);
            if (CustomColumnDisplayText != null)
            {
                var e = new CustomColumnDisplayTextEventArgs(column, SourceIndex(rowHandle), value, text);
                CustomColumnDisplayText(this, e);
                text = e.DisplayText;
            }
            return text ?? "";
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) => GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName));
        public string GetFocusedRowCellDisplayText(GridColumn column) => GetRowCellDisplayText(FocusedRowHandle, column);
        public string GetFocusedRowCellDisplayText(string fieldName) => GetRowCellDisplayText(FocusedRowHandle, fieldName);
        public string GetFocusedDisplayText() => FocusedColumn == null ? "" : GetFocusedRowCellDisplayText(FocusedColumn);

        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            int i = SourceIndex(rowHandle);
            if (column == null || i < 0 || _list == null) return;
            // In this stub CellValueChanging is raised on every SetRowCellValue call, before the
            // value is written. DevExpress raises CellValueChanging only while the user edits a
            // cell's value in an editor.
            CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
            var row = _list[i];
            if (column.IsUnbound)
            {
                _unboundValues[UnboundKey(i, column)] = value;
                CustomUnboundColumnData?.Invoke(this, new CustomColumnDataEventArgs(column, i, row, value, false));
            }
            else
            {
                var p = FindProperty(column.FieldName);
                object target = row;
                if (p == null && column.FieldName.Contains("."))
                {
                    var parts = column.FieldName.Split('.');
                    target = ReadPath(row, string.Join(".", parts.Take(parts.Length - 1)), null);
                    p = target == null ? null : TypeDescriptor.GetProperties(target).Find(parts.Last(), true);
                }
                if (p == null || p.IsReadOnly) return;
                p.SetValue(target, target is DataRowView && (value == null || value is DBNull) ? DBNull.Value : ConvertTo(value, p.PropertyType));
            }
            _rowModified = true;
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
            GridControl?.RefreshRowCells(this, rowHandle);
            OnValuesChanged();
        }
        public void SetRowCellValue(int rowHandle, string fieldName, object value) => SetRowCellValue(rowHandle, Columns.ColumnByFieldName(fieldName), value);
        public void SetFocusedRowCellValue(GridColumn column, object value) => SetRowCellValue(FocusedRowHandle, column, value);
        public void SetFocusedRowCellValue(string fieldName, object value) => SetRowCellValue(FocusedRowHandle, fieldName, value);

        static object ConvertTo(object value, Type type)
        {
            if (value == null || value is DBNull)
                return type.IsValueType && Nullable.GetUnderlyingType(type) == null ? Activator.CreateInstance(type) : null;
            var t = Nullable.GetUnderlyingType(type) ?? type;
            if (t.IsInstanceOfType(value)) return value;
            if (t == typeof(Guid)) return value is string s ? new Guid(s) : value;
            if (t.IsEnum && !(value is string)) return Enum.ToObject(t, value);
            var conv = TypeDescriptor.GetConverter(t);
            if (value is string str && conv.CanConvertFrom(typeof(string))) return conv.ConvertFromString(null, CultureInfo.CurrentCulture, str);
            return value is IConvertible ? Convert.ChangeType(value, t, CultureInfo.CurrentCulture) : value;
        }

        // ---- column errors ----
        readonly Dictionary<GridColumn, string> _columnErrors = new Dictionary<GridColumn, string>();
        public void SetColumnError(GridColumn column, string errorText) { SetColumnError(column, errorText, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Default); }
        public void SetColumnError(GridColumn column, string errorText, DevExpress.XtraEditors.DXErrorProvider.ErrorType errorType)
        {
            var key = column ?? NoColumn;
            if (string.IsNullOrEmpty(errorText)) _columnErrors.Remove(key); else _columnErrors[key] = errorText;
        }
        static readonly GridColumn NoColumn = new GridColumn();
        public string GetColumnError(GridColumn column) => _columnErrors.TryGetValue(column ?? NoColumn, out var t) ? t : "";

        // ---- focus ----
        public int FocusedRowHandle
        {
            get { return _focused; }
            set
            {
                if (value != GridControl.InvalidRowHandle && !IsValidRowHandle(value))
                    value = _visible.Count == 0 ? GridControl.InvalidRowHandle : Math.Max(0, Math.Min(value, _visible.Count - 1));
                if (value == _focused) return;
                if (_focused != GridControl.InvalidRowHandle && value != _focused && (_rowModified || _newItemIndex >= 0))
                {
                    // Posting the row may sort the rows anew: the focus goes to the row asked for, wherever it is now.
                    int target = SourceIndex(value);
                    if (!UpdateCurrentRow()) return;
                    if (target >= 0) value = GetRowHandle(target);
                }
                if (BeforeLeaveRow != null && _focused != GridControl.InvalidRowHandle)
                {
                    var a = new RowAllowEventArgs(_focused, true);
                    BeforeLeaveRow(this, a);
                    if (!a.Allow) return;
                }
                int prev = _focused;
                _focused = value;
                bool selectionMoved = false;
                if (!IsMultiSelect)
                {
                    _selected.Clear();
                    int si = SourceIndex(value);
                    if (si >= 0) _selected.Add(si);
                    selectionMoved = true;
                }
                SyncCurrencyPosition();
                GridControl?.SyncCurrentCell(this);
                FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, value));
                FocusedRowObjectChanged?.Invoke(this, new FocusedRowObjectChangedEventArgs(value, GetRow(value)));
                // Without multi-select the selection is the focused row, so it moves with it.
                if (selectionMoved) OnSelectionChanged(CollectionChangeAction.Refresh, value);
            }
        }

        void SyncCurrencyPosition()
        {
            var cs = GridControl?.CurrencySource;
            int si = SourceIndex(_focused);
            if (cs == null || si < 0 || si >= cs.Count || cs.Position == si) return;
            _syncPosition = true;
            try { cs.Position = si; } finally { _syncPosition = false; }
        }

        public void MoveFirst() { if (_visible.Count > 0) FocusedRowHandle = 0; }
        public void MoveLast() { if (_visible.Count > 0) FocusedRowHandle = _visible.Count - 1; }
        public void MoveNext() { if (FocusedRowHandle >= 0 && FocusedRowHandle + 1 < _visible.Count) FocusedRowHandle++; }
        public void MovePrev() { if (FocusedRowHandle > 0) FocusedRowHandle--; }
        /// <summary>
        /// In this stub both page moves step a fixed 20 rows. DevExpress moves by the number of
        /// rows the view shows on one page.
        /// </summary>
        internal void MoveNextPage() { if (_visible.Count > 0) FocusedRowHandle = Math.Min(_visible.Count - 1, Math.Max(0, FocusedRowHandle) + 20); }
        internal void MovePrevPage() { if (_visible.Count > 0) FocusedRowHandle = Math.Max(0, FocusedRowHandle - 20); }
        /// <summary>
        /// In this stub this is a plain stored value, and setting it does not scroll. In
        /// DevExpress, setting it scrolls the view so that this row is at the top.
        /// </summary>
        public int TopRowIndex { get; set; }

        // ---- selection ----
        public int[] GetSelectedRows()
        {
            var handles = new List<int>();
            for (int h = 0; h < _visible.Count; h++) if (_selected.Contains(_visible[h])) handles.Add(h);
            if (_newItemIndex >= 0 && _selected.Contains(_newItemIndex)) handles.Add(GridControl.NewItemRowHandle);
            return handles.ToArray();
        }
        public bool IsRowSelected(int rowHandle) { int i = SourceIndex(rowHandle); return i >= 0 && _selected.Contains(i); }
        public void SelectRow(int rowHandle)
        {
            int i = SourceIndex(rowHandle);
            if (i < 0) return;
            if (!IsMultiSelect) { FocusedRowHandle = rowHandle; return; }
            if (_selected.Add(i)) OnSelectionChanged(CollectionChangeAction.Add, rowHandle);
        }
        public void UnselectRow(int rowHandle)
        {
            int i = SourceIndex(rowHandle);
            if (i >= 0 && _selected.Remove(i)) OnSelectionChanged(CollectionChangeAction.Remove, rowHandle);
        }
        /// <summary>
        /// This stub adds every filtered data row to the selection even when the view is not
        /// multi-select, and it never adds the new item row. DevExpress's SelectAll does nothing
        /// unless multiple selection is enabled.
        /// </summary>
        public void SelectAll()
        {
            foreach (var i in _visible) _selected.Add(i);
            OnSelectionChanged(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle);
        }
        public void ClearSelection()
        {
            if (_selected.Count == 0) return;
            _selected.Clear();
            OnSelectionChanged(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle);
        }
        internal void SetSelectionFromGrid(IEnumerable<int> handles)
        {
            _selected.Clear();
            foreach (var h in handles) { int i = SourceIndex(h); if (i >= 0) _selected.Add(i); }
            OnSelectionChanged(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle);
        }
        void OnSelectionChanged(CollectionChangeAction action, int rowHandle)
        {
            SelectionChanged?.Invoke(this, new SelectionChangedEventArgs(action, rowHandle));
        }

        // ---- editing ----
        internal bool RaiseShowingEditor()
        {
            if (!IsEditable || (FocusedColumn != null && !FocusedColumn.CanEdit)) return false;
            var e = new CancelEventArgs();
            ShowingEditor?.Invoke(this, e);
            return !e.Cancel;
        }
        internal void ShowEditor() { if (RaiseShowingEditor()) GridControl?.BeginEdit(true); }
        /// <summary>
        /// In this stub HiddenEditor is raised on every call, even when no cell was being edited.
        /// DevExpress raises it only when an open editor closes.
        /// </summary>
        public void CloseEditor()
        {
            if (GridControl != null && GridControl.IsCurrentCellInEditMode) GridControl.EndEdit();
            HiddenEditor?.Invoke(this, EventArgs.Empty);
        }
        /// <summary>
        /// In this stub this always returns true, whatever the result of committing the cell edit
        /// and even when no edit is open. DevExpress returns false when the editor's value cannot
        /// be saved, for instance when it fails validation.
        /// </summary>
        public bool PostEditor()
        {
            if (GridControl != null && GridControl.IsCurrentCellInEditMode) GridControl.CommitEdit(DataGridViewDataErrorContexts.Commit);
            return true;
        }
        /// <summary>
        /// In this stub this does nothing. In DevExpress it refreshes the active in-place editor.
        /// </summary>
        public void RefreshEditor(bool updateEditorValue) { }

        public void AddNewRow()
        {
            if (_list == null) return;
            if (_newItemIndex >= 0 && !UpdateCurrentRow()) return;
            _addingNew = true;
            try
            {
                if (_bindingList != null) { var item = _bindingList.AddNew(); if (_newItemIndex < 0) _newItemIndex = _list.IndexOf(item); }
                else if (!_list.IsFixedSize)
                {
                    var type = ListBindingHelper.GetListItemType(_list);
                    _newItemIndex = _list.Add(Activator.CreateInstance(type));
                }
            }
            finally { _addingNew = false; }
            if (_newItemIndex < 0) return;
            RebuildVisible();
            int prev = _focused;
            _focused = GridControl.NewItemRowHandle;
            SyncCurrencyPosition();
            InitNewRow?.Invoke(this, new DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs(GridControl.NewItemRowHandle));
            GridControl?.RebuildRows(this);
            FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, _focused));
        }

        public bool UpdateCurrentRow()
        {
            if (_focused == GridControl.InvalidRowHandle) return true;
            var row = GetRow(_focused);
            if (row == null) return true;
            if (!_rowModified && _newItemIndex < 0) return true;
            var e = new ValidateRowEventArgs(_focused, row);
            ValidateRow?.Invoke(this, e);
            if (!e.Valid)
            {
                var ex = new InvalidRowExceptionEventArgs(e.ErrorText, null, _focused, row);
                InvalidRowException?.Invoke(this, ex);
                // In this stub, DisplayError shows the error text with only an OK button, then
                // returns false, so focus stays on the invalid row. DevExpress asks Yes or No, and
                // on No it discards the row's changes.
                if (ex.ExceptionMode == DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError)
                    MessageBox.Show(e.ErrorText + Environment.NewLine + "Do you want to correct the value?", ex.WindowCaption ?? "Error");
                if (ex.ExceptionMode == DevExpress.XtraEditors.Controls.ExceptionMode.ThrowException) throw ex.Exception ?? new InvalidOperationException(e.ErrorText);
                if (ex.ExceptionMode != DevExpress.XtraEditors.Controls.ExceptionMode.Ignore) return false;
            }
            (row as IEditableObject)?.EndEdit();
            if (_newItemIndex >= 0) (_list as ICancelAddNew)?.EndNew(_newItemIndex);
            int source = SourceIndex(_focused);
            _newItemIndex = -1;
            _rowModified = false;
            RebuildVisible();
            _focused = GetRowHandle(source);
            GridControl?.RebuildRows(this);
            OnValuesChanged();
            RowUpdated?.Invoke(this, new RowObjectEventArgs(_focused, row));
            return true;
        }

        public void CancelUpdateCurrentRow()
        {
            var row = GetRow(_focused);
            if (_newItemIndex >= 0)
            {
                int i = _newItemIndex;
                _newItemIndex = -1;
                if (_list is ICancelAddNew can) can.CancelNew(i); else if (i < _list.Count) _list.RemoveAt(i);
                _focused = GridControl.InvalidRowHandle;
            }
            else (row as IEditableObject)?.CancelEdit();
            _rowModified = false;
            RefreshData();
        }

        public void DeleteRow(int rowHandle)
        {
            int i = SourceIndex(rowHandle);
            if (i < 0 || _list == null) return;
            if (i == _newItemIndex) { CancelUpdateCurrentRow(); return; }
            _inRefresh = true;
            try
            {
                _list.RemoveAt(i);
                var shifted = _selected.Where(s => s != i).Select(s => s > i ? s - 1 : s).ToList();
                _selected.Clear(); foreach (var s in shifted) _selected.Add(s);
                if (_newItemIndex > i) _newItemIndex--;
            }
            finally { _inRefresh = false; }
            _rowModified = false;
            RefreshData();
        }
        public void DeleteSelectedRows()
        {
            var rows = GetSelectedRows().Select(GetRow).Where(r => r != null).ToList();
            foreach (var r in rows) DeleteRow(GetRowHandle(_list.IndexOf(r)));
        }

        // ---- filter, find and sort ----
        public CriteriaOperator ActiveFilterCriteria
        {
            get { return _filter; }
            set { _filter = value; ActiveFilterEnabled = true; RefreshData(); ColumnFilterChanged?.Invoke(this, EventArgs.Empty); }
        }
        public string ActiveFilterString
        {
            get { return ReferenceEquals(_filter, null) ? "" : _filter.ToString(); }
            set { ActiveFilterCriteria = string.IsNullOrEmpty(value) ? null : CriteriaOperator.Parse(value); }
        }
        public bool ActiveFilterEnabled { get; set; } = true;
        public string FindFilterText { get { return _findText; } set { ApplyFindFilter(value); } }
        public void ApplyFindFilter(string text) { _findText = text ?? ""; RefreshData(); }
        public void ClearColumnsFilter() { _autoFilter.Clear(); ActiveFilterCriteria = null; }

        protected virtual IEnumerable<GridColumn> FindColumns
        {
            get { return VisibleColumns.Cast<GridColumn>(); }
        }

        bool Fits(int sourceIndex)
        {
            var row = _list[sourceIndex];
            if (ActiveFilterEnabled && !ReferenceEquals(_filter, null) && !GridFilter.Fit(_props, _filter, row)) return false;
            if (_autoFilter.Count > 0 && !FitsAutoFilter(sourceIndex)) return false;
            if (!string.IsNullOrEmpty(_findText))
            {
                var words = _findText.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                var texts = FindColumns.Select(c => c.FormatValue(GetCellValueBySource(sourceIndex, c)) ?? "").ToList();
                foreach (var w in words)
                    if (!texts.Any(t => t.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0)) return false;
            }
            return true;
        }

        internal IEnumerable<GridColumn> SortedColumns =>
            Columns.Cast<GridColumn>().Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex)
            .Concat(SortInfo.Cast<GridColumnSortInfo>().Select(s => s.Column).Where(c => c.GroupIndex < 0 && c.SortOrder != ColumnSortOrder.None));

        /// <summary>Sorts source rows by the sorted columns; each row's sort values are read once.</summary>
        void SortRows(List<int> rows)
        {
            var columns = SortedColumns.ToList();
            var keys = new Dictionary<int, object[]>(rows.Count);
            foreach (var i in rows)
            {
                var k = new object[columns.Count];
                for (int j = 0; j < columns.Count; j++)
                {
                    var v = GetCellValueBySource(i, columns[j]);
                    k[j] = columns[j].SortMode == ColumnSortMode.DisplayText ? columns[j].FormatValue(v) : v;
                }
                keys[i] = k;
            }
            rows.Sort((a, b) =>
            {
                object[] ka = keys[a], kb = keys[b];
                for (int j = 0; j < columns.Count; j++)
                {
                    var c = columns[j];
                    var order = c.SortOrder == ColumnSortOrder.Descending ? ColumnSortOrder.Descending : ColumnSortOrder.Ascending;
                    int r;
                    if (c.SortMode == ColumnSortMode.Custom && CustomColumnSort != null)
                    {
                        var e = new CustomColumnSortEventArgs(c, ka[j], kb[j], order, a, b);
                        CustomColumnSort(this, e);
                        r = e.Handled ? e.Result : CompareValues(ka[j], kb[j]);
                    }
                    else r = CompareValues(ka[j], kb[j]);
                    if (order == ColumnSortOrder.Descending) r = -r;
                    if (r != 0) return r;
                }
                return a.CompareTo(b);
            });
        }

        internal static int ColumnViewCompare(object a, object b) => CompareValues(a, b);
        static int CompareValues(object a, object b)
        {
            bool na = a == null || a is DBNull, nb = b == null || b is DBNull;
            if (na || nb) return na == nb ? 0 : (na ? -1 : 1);
            if (a is string sa && b is string sb) return string.Compare(sa, sb, StringComparison.CurrentCultureIgnoreCase);
            if (a is IComparable ca && a.GetType() == b.GetType()) return ca.CompareTo(b);
            try { return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b)); }
            catch { return string.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase); }
        }

        void RebuildVisible()
        {
            var rows = new List<int>();
            if (_list != null)
                for (int i = 0; i < _list.Count; i++)
                    if (i != _newItemIndex && Fits(i)) rows.Add(i);
            if (SortedColumns.Any()) SortRows(rows);
            _visible = rows;
            BuildGroups();
        }

        // ---- group rows: handles -1, -2 ... in display order, over the sorted data rows ----
        sealed class GroupRow
        {
            public int Handle, Level, Parent = GridControl.InvalidRowHandle;
            public GridColumn Column;
            public object Value;
            public List<int> Children = new List<int>();
            public bool Expanded;
        }
        readonly List<GroupRow> _groups = new List<GroupRow>();

        internal List<GridColumn> GroupedColumns => Columns.Cast<GridColumn>().Where(c => c.GroupIndex >= 0).OrderBy(c => c.GroupIndex).ToList();

        internal object GroupKey(GridColumn c, object value)
        {
            if (value is DateTime d)
                switch (c.GroupInterval)
                {
                    case DevExpress.XtraGrid.ColumnGroupInterval.Date: return d.Date;
                    case DevExpress.XtraGrid.ColumnGroupInterval.DateMonth: return new DateTime(d.Year, d.Month, 1);
                    case DevExpress.XtraGrid.ColumnGroupInterval.DateYear: return new DateTime(d.Year, 1, 1);
                }
            if (c.GroupInterval == DevExpress.XtraGrid.ColumnGroupInterval.Alphabetical)
            {
                var t = c.FormatValue(value);
                return t.Length == 0 ? "" : t.Substring(0, 1).ToUpperInvariant();
            }
            if (c.GroupInterval == DevExpress.XtraGrid.ColumnGroupInterval.DisplayText) return c.FormatValue(value);
            return value is DBNull ? null : value;
        }

        void BuildGroups()
        {
            _groups.Clear();
            var columns = GroupedColumns;
            if (columns.Count == 0) return;
            AddGroups(columns, 0, Enumerable.Range(0, _visible.Count).ToList(), GridControl.InvalidRowHandle);
        }

        void AddGroups(List<GridColumn> columns, int level, List<int> handles, int parent)
        {
            var column = columns[level];
            int i = 0;
            while (i < handles.Count)
            {
                var key = GroupKey(column, GetCellValueBySource(_visible[handles[i]], column));
                int j = i;
                while (j < handles.Count && Equals(GroupKey(column, GetCellValueBySource(_visible[handles[j]], column)), key)) j++;
                var g = new GroupRow { Handle = -(_groups.Count + 1), Level = level, Parent = parent, Column = column, Value = key };
                _groups.Add(g);
                if (parent != GridControl.InvalidRowHandle) GroupOf(parent).Children.Add(g.Handle);
                var inner = handles.GetRange(i, j - i);
                if (level + 1 < columns.Count) AddGroups(columns, level + 1, inner, g.Handle);
                else g.Children.AddRange(inner);
                i = j;
            }
        }

        GroupRow GroupOf(int rowHandle) => rowHandle < 0 && -rowHandle <= _groups.Count ? _groups[-rowHandle - 1] : null;
        public virtual bool IsGroupRow(int rowHandle) => GroupOf(rowHandle) != null;
        public int GetChildRowCount(int rowHandle) => GroupOf(rowHandle)?.Children.Count ?? 0;
        public int GetChildRowHandle(int rowHandle, int childIndex)
        {
            var g = GroupOf(rowHandle);
            return g != null && childIndex >= 0 && childIndex < g.Children.Count ? g.Children[childIndex] : GridControl.InvalidRowHandle;
        }
        public object GetGroupRowValue(int rowHandle) => GroupOf(rowHandle)?.Value;
        public object GetGroupRowValue(int rowHandle, GridColumn column)
        {
            var g = GroupOf(rowHandle);
            while (g != null && g.Column != column) g = GroupOf(g.Parent);
            return g?.Value;
        }
        public void SetRowExpanded(int rowHandle, bool expanded) => SetRowExpanded(rowHandle, expanded, false);
        public void SetRowExpanded(int rowHandle, bool expanded, bool recursive)
        {
            var g = GroupOf(rowHandle);
            if (g == null) return;
            g.Expanded = expanded;
            if (recursive) foreach (var c in g.Children) SetRowExpanded(c, expanded, true);
        }
        public void ExpandAllGroups() { foreach (var g in _groups) g.Expanded = true; }
        /// <summary>The source rows under a group row (all levels).</summary>
        internal List<int> GroupSourceRows(int rowHandle)
        {
            var g = GroupOf(rowHandle);
            var rows = new List<int>();
            if (g == null) return rows;
            foreach (var c in g.Children)
                if (c < 0) rows.AddRange(GroupSourceRows(c)); else rows.Add(_visible[c]);
            return rows;
        }

        public override void RefreshData()
        {
            if (IsUpdateLocked) return;
            var focusedSource = SourceIndex(_focused);
            var wasNew = _focused == GridControl.NewItemRowHandle;
            RebuildVisible();
            _focused = wasNew && _newItemIndex >= 0 ? GridControl.NewItemRowHandle : GetRowHandle(focusedSource);
            GridControl?.RebuildRows(this);
            if (_focused == GridControl.InvalidRowHandle && _visible.Count > 0)
            {
                var cs = GridControl?.CurrencySource;
                FocusedRowHandle = cs != null && cs.Position >= 0 ? Math.Max(0, GetRowHandle(cs.Position)) : 0;
            }
            else if (_focused != GridControl.InvalidRowHandle && _visible.Count == 0 && _newItemIndex < 0)
                _focused = GridControl.InvalidRowHandle;
        }
        public void RefreshRow(int rowHandle) => GridControl?.RefreshRowCells(this, rowHandle);

        internal override void OnEndUpdate()
        {
            if (GridControl != null && !GridControl.IsUpdateLocked) GridControl.RebuildColumns(this);
            RefreshData();
        }

        internal void OnColumnsChanged()
        {
            if (IsUpdateLocked) return;
            GridControl?.RebuildColumns(this);
            RefreshData();
        }

        // ---- visible columns ----
        public GridColumnReadOnlyCollection VisibleColumns =>
            new GridColumnReadOnlyCollection(Columns.Cast<GridColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).ToList());

        public void PopulateColumns()
        {
            if (_props == null) return;
            BeginUpdate();
            try
            {
                foreach (PropertyDescriptor p in _props)
                    if (Columns.ColumnByFieldName(p.Name) == null && !typeof(IList).IsAssignableFrom(p.PropertyType))
                        Columns.AddVisible(p.Name);
            }
            finally { EndUpdate(); }
        }

        // ---- summaries ----
        internal object ComputeSummary(GridSummaryItem item, IEnumerable<int> sourceRows, bool ignoreNulls)
        {
            var column = Columns.ColumnByFieldName(item.FieldName);
            var values = sourceRows.Select(i => column != null ? GetCellValueBySource(i, column) : ReadPath(_list[i], item.FieldName, FindProperty(item.FieldName))).ToList();
            var present = values.Where(v => v != null && !(v is DBNull)).ToList();
            switch (item.SummaryType)
            {
                case SummaryItemType.Count: return ignoreNulls && column != null ? present.Count : values.Count;
                case SummaryItemType.Sum: return present.Sum(v => Convert.ToDecimal(v, CultureInfo.CurrentCulture));
                case SummaryItemType.Average: return present.Count == 0 ? (object)null : present.Average(v => Convert.ToDecimal(v, CultureInfo.CurrentCulture));
                case SummaryItemType.Min: return present.OrderBy(v => v, Comparer<object>.Create(CompareValues)).FirstOrDefault();
                case SummaryItemType.Max: return present.OrderBy(v => v, Comparer<object>.Create(CompareValues)).LastOrDefault();
                case SummaryItemType.Custom:
                    var e = new CustomSummaryEventArgs { Item = item, SummaryProcess = CustomSummaryProcess.Start };
                    RaiseCustomSummary(e);
                    foreach (var i in sourceRows)
                    {
                        e.SummaryProcess = CustomSummaryProcess.Calculate;
                        e.RowHandle = GetRowHandle(i);
                        e.FieldValue = column != null ? GetCellValueBySource(i, column) : null;
                        RaiseCustomSummary(e);
                    }
                    e.SummaryProcess = CustomSummaryProcess.Finalize;
                    RaiseCustomSummary(e);
                    return e.TotalValue;
            }
            return null;
        }
        internal virtual void RaiseCustomSummary(CustomSummaryEventArgs e) { }
        /// <summary>A cell value changed: summaries follow.</summary>
        internal virtual void OnValuesChanged() { }
        internal virtual void StyleRow(int rowHandle, DataGridViewRow row, DataGridViewColumnCollection columns) { }
        internal virtual void RaiseEmptyForeground(PaintEventArgs e) { }
        internal virtual void CustomPaintCell(DataGridViewCellPaintingEventArgs e, int rowHandle, GridColumn column) { }
        internal IEnumerable<int> VisibleSourceRows => _visible;

        // ---- layout text: the columns' order, width, visibility, sort and grouping ----
        protected override string SaveLayoutText()
        {
            // The layout text kept by this stub holds only a few things: each column's name,
            // field, visible index, visibility, width, sort order and group index, plus the filter
            // string and an optional layout version. DevExpress layouts also store view options,
            // appearances and many other properties.
            var root = new XElement("XtraSerializer", new XAttribute("version", "1.0"), new XAttribute("application", "View"),
                new XElement("Columns", Columns.Cast<GridColumn>().Select(c => new XElement("Column",
                    new XAttribute("Name", c.Name ?? ""), new XAttribute("FieldName", c.FieldName ?? ""),
                    new XAttribute("VisibleIndex", c.VisibleIndex), new XAttribute("Visible", c.Visible),
                    new XAttribute("Width", c.Width), new XAttribute("SortOrder", c.SortOrder), new XAttribute("GroupIndex", c.GroupIndex)))),
                new XElement("ActiveFilterString", ActiveFilterString));
            var version = LayoutVersion;
            if (version != null) root.Add(new XElement("LayoutVersion", version));
            return root.ToString();
        }
        protected override void RestoreLayoutText(string text)
        {
            XElement root;
            try { root = XElement.Parse(text); } catch (System.Xml.XmlException) { return; }
            BeginUpdate();
            try
            {
                var saved = root.Element("Columns")?.Elements("Column") ?? Enumerable.Empty<XElement>();
                var shown = new List<Tuple<int, GridColumn>>();
                foreach (var e in saved)
                {
                    var name = (string)e.Attribute("Name");
                    var c = Columns.Cast<GridColumn>().FirstOrDefault(x => !string.IsNullOrEmpty(name) && x.Name == name)
                            ?? Columns.ColumnByFieldName((string)e.Attribute("FieldName"));
                    if (c == null) continue;
                    c.Width = (int)e.Attribute("Width");
                    c.VisibleIndex = -1;
                    if ((bool)e.Attribute("Visible")) shown.Add(Tuple.Create((int)e.Attribute("VisibleIndex"), c));
                    c.GroupIndex = (int?)e.Attribute("GroupIndex") ?? -1;
                    if (Enum.TryParse((string)e.Attribute("SortOrder"), out ColumnSortOrder so)) c.SortOrder = so;
                }
                foreach (var t in shown.OrderBy(t => t.Item1)) t.Item2.VisibleIndex = t.Item1;
                var filter = (string)root.Element("ActiveFilterString");
                _filter = string.IsNullOrEmpty(filter) ? null : CriteriaOperator.Parse(filter);
            }
            finally { EndUpdate(); }
            var savedVersion = (string)root.Element("LayoutVersion") ?? "";
            if (LayoutVersion != null && savedVersion != LayoutVersion)
                RaiseLayoutUpgrade(new DevExpress.Utils.LayoutUpgradeEventArgs(savedVersion));
            GridControl?.RebuildColumns(this);
            RefreshData();
        }
        protected virtual string LayoutVersion => null;
    }

    public enum ScrollVisibility { Never, Always, Auto }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedRow, ShowForFocusedCell, ShowOnlyInEditor }
    public enum GridAnimationType { Default, AnimateAllContent, AnimateFocusedItem, NeverAnimate }

    /// <summary>ColumnView.ActiveFilter: the view's filter as an object.</summary>
    public partial class ViewFilter
    {
        readonly ColumnView _view;
        internal ViewFilter(ColumnView view) { _view = view; }
        public void Clear() { _view.ClearColumnsFilter(); }
        public CriteriaOperator Criterion => _view.ActiveFilterCriteria;
        public override string ToString() => _view.ActiveFilterString;
    }
}
