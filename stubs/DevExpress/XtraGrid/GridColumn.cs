// Stand-in for DevExpress.XtraGrid.Columns.GridColumn and its collections and options.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn : Component
    {
        int _visibleIndex = -1;
        ColumnSortOrder _sortOrder;
        int _groupIndex = -1;
        int _width = 75;

        public GridColumn()
        {
            AppearanceCell = new AppearanceObjectEx();
            AppearanceHeader = new AppearanceObjectEx();
            OptionsColumn = new OptionsColumn();
            OptionsFilter = new OptionsColumnFilter();
            OptionsEditForm = new OptionsColumnEditForm();
            DisplayFormat = new FormatInfo();
            GroupFormat = new FormatInfo();
            Summary = new GridColumnSummaryItemCollection(this);
        }

        public ColumnView View { get; internal set; }
        public string Name { get; set; }
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public string CustomizationCaption { get; set; }
        public string ToolTip { get; set; }
        public object Tag { get; set; }
        public RepositoryItem ColumnEdit { get; set; }
        public AppearanceObjectEx AppearanceCell { get; private set; }
        public AppearanceObjectEx AppearanceHeader { get; private set; }
        public OptionsColumn OptionsColumn { get; private set; }
        public OptionsColumnFilter OptionsFilter { get; private set; }
        public OptionsColumnEditForm OptionsEditForm { get; private set; }
        public FormatInfo DisplayFormat { get; private set; }
        public FormatInfo GroupFormat { get; private set; }
        public GridColumnSummaryItemCollection Summary { get; private set; }
        public GridColumnSummaryItem SummaryItem => Summary.Count > 0 ? Summary[0] : Summary.AddEmpty();
        public UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; }
        public ColumnSortMode SortMode { get; set; }
        public ColumnGroupInterval GroupInterval { get; set; }
        public ColumnFilterMode FilterMode { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public int MinWidth { get; set; } = 20;
        public int MaxWidth { get; set; }
        public Image Image { get; set; }
        public int ImageIndex { get; set; } = -1;
        public StringAlignment ImageAlignment { get; set; }
        public int AbsoluteIndex => View == null ? -1 : View.Columns.IndexOf(this);
        public Type ColumnType => View == null ? typeof(object) : View.GetColumnType(this);
        internal bool IsUnbound => UnboundType != UnboundColumnType.Bound;
        internal bool CanEdit => OptionsColumn.AllowEdit && !OptionsColumn.ReadOnly;

        public int Width
        {
            get { return _width; }
            set { _width = Math.Max(value, 0); View?.OnColumnsChanged(); }
        }
        /// <summary>The user sized or moved the column in the grid: kept without redrawing.</summary>
        internal void SetFromGrid(int width, int visibleIndex) { _width = width; _visibleIndex = visibleIndex; }

        public bool Visible
        {
            get { return _visibleIndex >= 0; }
            set
            {
                if (value == Visible) return;
                if (!value) VisibleIndex = -1;
                else VisibleIndex = View == null ? 0 : View.Columns.Cast<GridColumn>().Count(c => c.Visible);
            }
        }

        public int VisibleIndex
        {
            get { return _visibleIndex; }
            set
            {
                if (View == null) { _visibleIndex = value; return; }
                var order = View.Columns.Cast<GridColumn>().Where(c => c != this && c.Visible).OrderBy(c => c._visibleIndex).ToList();
                if (value >= 0) order.Insert(Math.Min(value, order.Count), this);
                else _visibleIndex = -1;
                for (int i = 0; i < order.Count; i++) order[i]._visibleIndex = i;
                View.OnColumnsChanged();
            }
        }

        public ColumnSortOrder SortOrder
        {
            get { return _sortOrder; }
            set
            {
                _sortOrder = value;
                if (View == null) return;
                if (value == ColumnSortOrder.None) View.SortInfo.RemoveColumn(this);
                else if (!View.SortInfo.Contains(this)) View.SortInfo.AddColumn(this);
                View.RefreshData();
            }
        }

        public int GroupIndex
        {
            get { return _groupIndex; }
            set { _groupIndex = value; View?.RefreshData(); }
        }

        public string GetCaption() => string.IsNullOrEmpty(Caption) ? SplitName(FieldName) : Caption;
        static string SplitName(string field)
        {
            if (string.IsNullOrEmpty(field)) return "";
            var sb = new System.Text.StringBuilder();
            for (int i = 0; i < field.Length; i++)
            {
                if (i > 0 && char.IsUpper(field[i]) && !char.IsUpper(field[i - 1])) sb.Append(' ');
                sb.Append(field[i]);
            }
            return sb.ToString();
        }

        /// <summary>
        /// An empty body in this stub leaves the width unchanged, unlike DevExpress, where BestFit
        /// resizes the column to fit its header and cell contents.
        /// </summary>
        public void BestFit() { }

        /// <summary>A disposed column leaves its view.</summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && View != null) View.Columns.Remove(this);
            base.Dispose(disposing);
        }
        public int VisibleWidth => Visible ? Width : 0;
        /// <summary>Groups the view by this column, after the columns already grouped.</summary>
        public void Group() { if (GroupIndex < 0 && View != null) GroupIndex = View.Columns.Cast<GridColumn>().Count(c => c.GroupIndex >= 0); }
        public void UnGroup() { GroupIndex = -1; }

        /// <summary>The text a cell of this column shows for a value: through the column's editor (lookups show their display
        /// member), with the column's display format when it has one.</summary>
        internal string FormatValue(object value)
        {
            if (ColumnEdit != null) return ColumnEdit.GetDisplayText(DisplayFormat.IsEmpty ? ColumnEdit.DisplayFormat : DisplayFormat, value) ?? "";
            // Dates without a format show as short dates, as the grid's date editor does.
            if (DisplayFormat.IsEmpty && value is DateTime d) return d.ToString("d", CultureInfo.CurrentCulture);
            return DisplayFormat.GetDisplayText(value);
        }

        public override string ToString() => GetCaption();
    }

    public partial class GridColumnCollection : CollectionBase, IEnumerable<GridColumn>
    {
        readonly ColumnView _view;
        internal GridColumnCollection(ColumnView view) { _view = view; }
        public ColumnView View => _view;
        public GridColumn this[int index] => (GridColumn)List[index];
        public GridColumn this[string fieldName] => ColumnByFieldName(fieldName);
        public GridColumn ColumnByFieldName(string fieldName) => InnerList.Cast<GridColumn>().FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.Ordinal))
            ?? InnerList.Cast<GridColumn>().FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        public virtual GridColumn Add() { var c = CreateColumn(); Add(c); return c; }
        public virtual void Add(GridColumn column)
        {
            if (List.Contains(column)) return;
            List.Add(column);
        }
        GridColumn AddField(string fieldName) { var c = CreateColumn(); c.FieldName = fieldName; Add(c); return c; }
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) Add(c); }
        public void Remove(GridColumn column) { if (List.Contains(column)) List.Remove(column); }
        public int IndexOf(GridColumn column) => List.IndexOf(column);
        public bool Contains(GridColumn column) => List.Contains(column);
        protected virtual GridColumn CreateColumn() => new GridColumn();
        protected override void OnInsertComplete(int index, object value)
        {
            var c = (GridColumn)value;
            c.View = _view;
            var raw = c.VisibleIndex;
            if (raw >= 0) c.VisibleIndex = raw;
            if (c.SortOrder != ColumnSortOrder.None && !_view.SortInfo.Contains(c)) _view.SortInfo.AddColumn(c);
            _view.OnColumnsChanged();
        }
        protected override void OnRemoveComplete(int index, object value) { var c = (GridColumn)value; _view.SortInfo.RemoveColumn(c); c.View = null; _view.OnColumnsChanged(); }
        protected override void OnClearComplete() { _view.SortInfo.Clear(); _view.OnColumnsChanged(); }
        IEnumerator<GridColumn> IEnumerable<GridColumn>.GetEnumerator() => InnerList.Cast<GridColumn>().GetEnumerator();
    }

    public partial class GridColumnReadOnlyCollection : IEnumerable<GridColumn>
    {
        readonly List<GridColumn> _columns;
        internal GridColumnReadOnlyCollection(List<GridColumn> columns) { _columns = columns; }
        public int Count => _columns.Count;
        public GridColumn this[int index] => _columns[index];
        public GridColumn this[string fieldName] => _columns.FirstOrDefault(c => c.FieldName == fieldName);
        public int IndexOf(GridColumn column) => _columns.IndexOf(column);
        public IEnumerator<GridColumn> GetEnumerator() => _columns.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => _columns.GetEnumerator();
    }

    public partial class GridColumnSortInfo
    {
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridColumn Column { get; private set; }
        public ColumnSortOrder SortOrder { get; private set; }
    }

    public partial class GridColumnSortInfoCollection : CollectionBase
    {
        readonly ColumnView _view;
        internal GridColumnSortInfoCollection(ColumnView view) { _view = view; }
        public GridColumnSortInfo this[int index] => (GridColumnSortInfo)List[index];
        internal bool Contains(GridColumn c) => InnerList.Cast<GridColumnSortInfo>().Any(s => s.Column == c);
        internal int IndexOfColumn(GridColumn c) => InnerList.Cast<GridColumnSortInfo>().ToList().FindIndex(s => s.Column == c);
        internal void AddColumn(GridColumn c) { InnerList.Add(new GridColumnSortInfo(c, c.SortOrder)); }
        internal void InsertColumn(int index, GridColumn c) { InnerList.Insert(Math.Min(index, InnerList.Count), new GridColumnSortInfo(c, c.SortOrder)); }
        internal void RemoveColumn(GridColumn c) { int i = IndexOfColumn(c); if (i >= 0) InnerList.RemoveAt(i); }
        public void Add(GridColumnSortInfo info) { AddRange(new[] { info }); }
        public void AddRange(GridColumnSortInfo[] infos)
        {
            foreach (var s in infos)
            {
                RemoveColumn(s.Column);
                InnerList.Add(s);
                s.Column.SortOrder = s.SortOrder;
            }
            if (_groupCount > 0) ApplyGroupCount();
            _view.RefreshData();
        }

        int _groupCount;
        /// <summary>The first GroupCount sorted columns group the rows.</summary>
        public int GroupCount
        {
            get { return _groupCount; }
            set { _groupCount = Math.Max(0, value); ApplyGroupCount(); }
        }
        void ApplyGroupCount()
        {
            var infos = InnerList.Cast<GridColumnSortInfo>().ToList();
            for (int i = 0; i < infos.Count; i++) infos[i].Column.GroupIndex = i < _groupCount ? i : -1;
        }
    }

    public partial class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool AllowFocus { get; set; } = true;
        public DefaultBoolean AllowGroup { get; set; }
        public bool AllowIncrementalSearch { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowShowHide { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public DefaultBoolean AllowSort { get; set; }
        public bool FixedWidth { get; set; }
        public DefaultBoolean Printable { get; set; }
        public bool ReadOnly { get; set; }
        public bool ShowCaption { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool ShowInExpressionEditor { get; set; } = true;
        public bool AllowMoveToCustomizationForm { get; set; } = true;
        public bool TabStop { get; set; } = true;
    }

    public enum AutoFilterCondition { Default, Like, Equals, Contains, BeginsWith }
    public enum FilterPopupMode { Default, List, CheckedList, Excel, DateSmart, Date }

    public partial class OptionsColumnFilter
    {
        public bool AllowAutoFilter { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool AllowFilterModeChanging { get; set; } = true;
        public AutoFilterCondition AutoFilterCondition { get; set; }
        public FilterPopupMode FilterPopupMode { get; set; }
    }

    public partial class OptionsColumnEditForm
    {
        public int RowSpan { get; set; } = 1;
        public bool Visible { get; set; } = true;
    }
}

namespace DevExpress.XtraGrid
{
    public enum ColumnSortMode { Default, Value, DisplayText, Custom }
    public enum ColumnGroupInterval { Default, Value, Date, DateMonth, DateYear, DateRange, Alphabetical, DisplayText }
    public enum ColumnFilterMode { Value, DisplayText }
}
