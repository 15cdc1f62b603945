// Stand-in for DevExpress.XtraGrid summaries (GridSummaryItem, GridColumnSummaryItem, GridGroupSummaryItem) and
// conditional formats (StyleFormatCondition, GridFormatRule).
using System;
using System.Collections;
using System.Globalization;
using System.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid
{
    public partial class GridSummaryItem
    {
        public GridSummaryItem() { }
        public GridSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat)
        { SummaryType = summaryType; FieldName = fieldName; DisplayFormat = displayFormat; }
        public SummaryItemType SummaryType { get; set; } = SummaryItemType.None;
        public string FieldName { get; set; }
        public string DisplayFormat { get; set; }
        public object Tag { get; set; }
        /// <summary>
        /// Null until SetValue stores a value, because nothing in this stub calculates it. In
        /// DevExpress, the grid computes the summary value from the view's data.
        /// </summary>
        public object SummaryValue { get; private set; }
        internal void SetValue(object value) { SummaryValue = value; }
        public string GetDisplayText(object value)
        {
            if (string.IsNullOrEmpty(DisplayFormat)) return Convert.ToString(value, CultureInfo.CurrentCulture);
            return DisplayFormat.Contains("{0") ? string.Format(CultureInfo.CurrentCulture, DisplayFormat, value) : DisplayFormat;
        }
    }

    public partial class GridColumnSummaryItem : GridSummaryItem
    {
        public GridColumnSummaryItem() { }
        public GridColumnSummaryItem(SummaryItemType summaryType) { SummaryType = summaryType; }
        public GridColumnSummaryItem(SummaryItemType summaryType, string fieldName, string displayFormat) : base(summaryType, fieldName, displayFormat) { }
    }

    public partial class GridGroupSummaryItem : GridSummaryItem
    {
        public GridGroupSummaryItem() { }
        public GridGroupSummaryItem(SummaryItemType summaryType, string fieldName, GridColumn showInGroupColumnFooter, string displayFormat)
            : base(summaryType, fieldName, displayFormat) { ShowInGroupColumnFooter = showInGroupColumnFooter; }
        public GridColumn ShowInGroupColumnFooter { get; set; }
    }

    public partial class GridColumnSummaryItemCollection : CollectionBase
    {
        readonly GridColumn _column;
        internal GridColumnSummaryItemCollection(GridColumn column) { _column = column; }
        public GridColumnSummaryItem this[int index] => (GridColumnSummaryItem)List[index];
        public GridColumnSummaryItem Add(SummaryItemType summaryType) { var s = new GridColumnSummaryItem(summaryType, _column.FieldName, null); Add(s); return s; }
        public GridColumnSummaryItem Add(SummaryItemType summaryType, string fieldName, string displayFormat) { var s = new GridColumnSummaryItem(summaryType, fieldName, displayFormat); Add(s); return s; }
        public void Add(GridColumnSummaryItem item) { List.Add(item); }
        public void AddRange(GridSummaryItem[] items) { foreach (var i in items) List.Add(i); }
        internal GridColumnSummaryItem AddEmpty() { var s = new GridColumnSummaryItem { FieldName = _column.FieldName }; List.Add(s); return s; }
    }

    public partial class GridGroupSummaryItemCollection : CollectionBase
    {
        public GridGroupSummaryItem this[int index] => (GridGroupSummaryItem)List[index];
        public void Add(GridGroupSummaryItem item) { List.Add(item); }
        public GridGroupSummaryItem Add(SummaryItemType summaryType, string fieldName, GridColumn showInGroupColumnFooter, string displayFormat)
        { var s = new GridGroupSummaryItem(summaryType, fieldName, showInGroupColumnFooter, displayFormat); List.Add(s); return s; }
        public void AddRange(GridSummaryItem[] items) { foreach (var i in items) List.Add(i); }
    }

    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }

    public partial class StyleFormatCondition
    {
        public StyleFormatCondition() { Appearance = new AppearanceObject(); }
        public AppearanceObject Appearance { get; private set; }
        public bool ApplyToRow { get; set; }
        public GridColumn Column { get; set; }
        public FormatConditionEnum Condition { get; set; }
        public string Expression { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public object Tag { get; set; }
        public bool Enabled { get; set; } = true;
    }

    public partial class StyleFormatConditionCollection : CollectionBase
    {
        public StyleFormatCondition this[int index] => (StyleFormatCondition)List[index];
        public int Add(StyleFormatCondition condition) => List.Add(condition);
        public void AddRange(StyleFormatCondition[] conditions) { foreach (var c in conditions) List.Add(c); }
    }

    public partial class GridFormatRule
    {
        public string Name { get; set; }
        public GridColumn Column { get; set; }
        public GridColumn ColumnApplyTo { get; set; }
        public bool ApplyToRow { get; set; }
        public bool StopIfTrue { get; set; }
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public DevExpress.XtraEditors.FormatConditionRuleBase Rule { get; set; }
    }

    public partial class GridFormatRuleCollection : CollectionBase
    {
        public GridFormatRule this[int index] => (GridFormatRule)List[index];
        public GridFormatRule this[string name] => InnerList.Cast<GridFormatRule>().FirstOrDefault(r => r.Name == name);
        public void Add(GridFormatRule rule) { List.Add(rule); }
        public void AddRange(GridFormatRule[] rules) { foreach (var r in rules) List.Add(r); }
        public void Remove(GridFormatRule rule) { List.Remove(rule); }
    }
}
