// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: the table view, with its options (plain property bags),
// row events, group and total summaries.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum NewItemRowPosition { None, Top, Bottom }
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public enum GroupFooterShowMode { Hidden, VisibleIfExpanded, VisibleAlways }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }

    public partial class GridView : ColumnView
    {
        public GridView() : this(null) { }
        public GridView(GridControl grid)
        {
            OptionsBehavior = new GridOptionsBehavior();
            OptionsCustomization = new GridOptionsCustomization();
            OptionsDetail = new GridOptionsDetail();
            OptionsEditForm = new GridOptionsEditForm();
            OptionsFilter = new GridOptionsFilter();
            OptionsFind = new ColumnViewOptionsFind();
            OptionsFind.Changed = UpdateFindPanel;
            OptionsLayout = new OptionsLayoutGrid();
            OptionsMenu = new GridOptionsMenu();
            OptionsPrint = new GridOptionsPrint();
            OptionsSelection = new GridOptionsSelection();
            OptionsView = CreateOptionsView();
            OptionsView.Changed = () => { if (GridControl != null) { GridControl.RebuildColumns(this); GridControl.RebuildRows(this); } };
            Appearance = new GridViewAppearances();
            AppearancePrint = new GridViewAppearances();
            GroupSummary = new GridGroupSummaryItemCollection();
            if (grid != null) GridControl = grid;
        }

        public GridOptionsBehavior OptionsBehavior { get; private set; }
        public GridOptionsCustomization OptionsCustomization { get; private set; }
        public GridOptionsDetail OptionsDetail { get; private set; }
        public GridOptionsEditForm OptionsEditForm { get; private set; }
        public GridOptionsFilter OptionsFilter { get; private set; }
        public ColumnViewOptionsFind OptionsFind { get; private set; }
        public OptionsLayoutGrid OptionsLayout { get; private set; }
        public GridOptionsMenu OptionsMenu { get; private set; }
        public GridOptionsPrint OptionsPrint { get; private set; }
        public GridOptionsSelection OptionsSelection { get; private set; }
        public GridOptionsView OptionsView { get; private set; }
        protected virtual GridOptionsView CreateOptionsView() => new GridOptionsView();
        public GridViewAppearances Appearance { get; private set; }
        public GridViewAppearances AppearancePrint { get; private set; }
        public GridGroupSummaryItemCollection GroupSummary { get; private set; }
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public string NewItemRowText { get; set; }
        public string PreviewFieldName { get; set; }
        public string ChildGridLevelName { get; set; }
        public string GroupFormat { get; set; }
        public int ColumnPanelRowHeight { get; set; } = -1;
        public int IndicatorWidth { get; set; } = -1;
        public int RowHeight { get; set; } = -1;
        public int RowSeparatorHeight { get; set; }
        public int HorzScrollStep { get; set; }
        public int BestFitMaxRowCount { get; set; } = -1;
        public Rectangle CustomizationFormBounds { get; set; }
        /// <summary>How many columns group the rows; setting it groups by the first sorted columns (SortInfo).</summary>
        public int GroupCount
        {
            get { return Columns.Cast<GridColumn>().Count(c => c.GroupIndex >= 0); }
            set { SortInfo.GroupCount = value; }
        }

        public override bool IsEditable => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        internal override bool IsMultiSelect => OptionsSelection.MultiSelect;
        internal override bool ShowsAutoFilterRow => OptionsView.ShowAutoFilterRow;
        internal override bool ShowsNewItemRow => OptionsView.NewItemRowPosition != NewItemRowPosition.None && IsEditable
            && OptionsBehavior.AllowAddRows != DefaultBoolean.False && DataSource is System.Collections.IList list && (list is System.ComponentModel.IBindingList b ? b.AllowNew : !list.IsFixedSize);
        internal override bool NewRowOnTop => OptionsView.NewItemRowPosition != NewItemRowPosition.Bottom;
        protected override string LayoutVersion => OptionsLayout.LayoutVersion;
        protected override IEnumerable<GridColumn> FindColumns
        {
            get
            {
                var names = OptionsFind.FindFilterColumns;
                if (string.IsNullOrEmpty(names) || names == "*") return base.FindColumns;
                var fields = names.Split(';').Select(n => n.Trim());
                return fields.Select(f => Columns.ColumnByFieldName(f)).Where(c => c != null);
            }
        }

        public event RowClickEventHandler RowClick;
        public event RowCellClickEventHandler RowCellClick;
        public event RowStyleEventHandler RowStyle;
        public event RowCellStyleEventHandler RowCellStyle;
        public event CustomRowCellEditEventHandler CustomRowCellEdit;
        public event CustomDrawEventHandler CustomDrawEmptyForeground;
        public event RowCellCustomDrawEventHandler CustomDrawCell;
        public event ColumnHeaderCustomDrawEventHandler CustomDrawColumnHeader;
        public event FooterCellCustomDrawEventHandler CustomDrawFooterCell;
        public event RowIndicatorCustomDrawEventHandler CustomDrawRowIndicator;
        public event RowObjectCustomDrawEventHandler CustomDrawGroupRow;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event CustomSummaryEventHandler CustomSummaryCalculate;
        public event CustomColumnSortEventHandler CustomColumnGroup;
        public event EventHandler EndGrouping;

        /// <summary>
        /// Handlers here always get a left single click at point (0,0), where DevExpress passes the
        /// real mouse button and position. RowCellClick follows RowClick only when a column was
        /// hit, and Click is raised last.
        /// </summary>
        internal void RaiseRowClick(int rowHandle, GridColumn column)
        {
            var m = new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0);
            RowClick?.Invoke(this, new RowClickEventArgs(m, rowHandle));
            if (column != null) RowCellClick?.Invoke(this, new RowCellClickEventArgs(m, rowHandle, column, GetRowCellValue(rowHandle, column)));
            RaiseClick(m);
        }

        /// <summary>A right click: PopupMenuShowing decides whether the menu shows and what it holds.</summary>
        internal void RaisePopupMenu(Point pt)
        {
            var hit = CalcHitInfo(pt);
            var type = hit.InRow ? GridMenuType.Row : hit.InColumn ? GridMenuType.Column : GridMenuType.User;
            var menu = new DevExpress.XtraGrid.Menu.GridViewMenu(this);
            var e = new PopupMenuShowingEventArgs(type, menu, hit, pt);
            PopupMenuShowing?.Invoke(this, e);
            if (!e.Allow) return;
            if (menu.Items.Count > 0) menu.ShowPopup(GridControl, pt);
        }

        /// <summary>The editor a cell uses: the column's ColumnEdit unless CustomRowCellEdit gives another.</summary>
        public DevExpress.XtraEditors.Repository.RepositoryItem GetRowCellRepositoryItem(int rowHandle, GridColumn column)
        {
            // With no ColumnEdit and no CustomRowCellEdit handler, this stub gives null, where
            // DevExpress falls back to the default editor for the column's type.
            var e = new CustomRowCellEditEventArgs(rowHandle, column, column?.ColumnEdit, column == null ? null : GetRowCellValue(rowHandle, column));
            CustomRowCellEdit?.Invoke(this, e);
            return e.RepositoryItem;
        }

        internal override void RaiseCustomSummary(CustomSummaryEventArgs e) => CustomSummaryCalculate?.Invoke(this, e);

        /// <summary>Colours a drawn row and its cells as the view's row appearance, style conditions and RowStyle/RowCellStyle handlers say.</summary>
        internal override void StyleRow(int rowHandle, DataGridViewRow row, DataGridViewColumnCollection columns)
        {
            // Only Appearance.Row is the base here. EvenRow and OddRow are not used even when
            // OptionsView enables them, unlike DevExpress.
            var a = new AppearanceObject();
            a.Assign(Appearance.Row);
            ApplyFormatRules(rowHandle, null, a);
            RowStyle?.Invoke(this, new RowStyleEventArgs(rowHandle, a));
            Apply(a, row.DefaultCellStyle);
            if (RowCellStyle == null && FormatConditions.Count == 0 && FormatRules.Count == 0) return;
            for (int i = 0; i < row.Cells.Count && i < columns.Count; i++)
            {
                var cell = row.Cells[i];
                var column = columns[i].Tag as GridColumn;
                if (column == null) continue;
                var ca = new AppearanceObject();
                ca.Assign(a);
                ApplyFormatRules(rowHandle, column, ca);
                var e = new RowCellStyleEventArgs(rowHandle, column, ca) { CellValue = GetRowCellValue(rowHandle, column) };
                RowCellStyle?.Invoke(this, e);
                Apply(ca, cell.Style);
            }
        }

        static void Apply(AppearanceObject a, DataGridViewCellStyle style)
        {
            if (!a.BackColor.IsEmpty) style.BackColor = a.BackColor;
            if (!a.ForeColor.IsEmpty) style.ForeColor = a.ForeColor;
            if (a.Options.UseFont || !ReferenceEquals(a.Font, Control.DefaultFont)) style.Font = a.Font;
        }

        /// <summary>Lets CustomDrawCell / CustomDrawColumnHeader handlers draw a cell (or change its colours) as the grid paints it.</summary>
        internal override void CustomPaintCell(DataGridViewCellPaintingEventArgs e, int rowHandle, GridColumn column)
        {
            if (column == null) return;
            if (e.RowIndex < 0)
            {
                if (CustomDrawColumnHeader == null) return;
                var h = new ColumnHeaderCustomDrawEventArgs(e.Graphics, e.CellBounds, new AppearanceObject(), column);
                CustomDrawColumnHeader(this, h);
                if (h.Handled) e.Handled = true;
                return;
            }
            if (CustomDrawCell == null || rowHandle == GridControl.AutoFilterRowHandle) return;
            var a = new AppearanceObject { BackColor = e.CellStyle.BackColor, ForeColor = e.CellStyle.ForeColor, Font = e.CellStyle.Font };
            var args = new RowCellCustomDrawEventArgs(e.Graphics, e.CellBounds, a, rowHandle, column, GetRowCellValue(rowHandle, column), Convert.ToString(e.FormattedValue));
            CustomDrawCell(this, args);
            if (args.Handled) { e.Handled = true; return; }
            e.CellStyle.BackColor = a.BackColor;
            e.CellStyle.ForeColor = a.ForeColor;
        }

        internal override void RaiseEmptyForeground(PaintEventArgs e)
        {
            if (CustomDrawEmptyForeground == null || DataRowCount > 0) return;
            var info = (GridViewInfo)GetViewInfo();
            CustomDrawEmptyForeground(this, new CustomDrawEventArgs(e.Graphics, info.ViewRects.EmptyRows, Appearance.Empty));
        }

        // ---- summaries ----
        public void UpdateTotalSummary()
        {
            foreach (GridColumn c in Columns)
                foreach (GridColumnSummaryItem s in c.Summary)
                {
                    if (string.IsNullOrEmpty(s.FieldName)) s.FieldName = c.FieldName;
                    s.SetValue(ComputeSummary(s, VisibleSourceRows.ToList(), OptionsBehavior.SummariesIgnoreNullValues));
                }
            // The footer: each column's total summaries under the grid.
            if (GridControl != null && GridControl.MainView == this)
            {
                // The footer here is one line of text, "caption: value" for each total summary
                // joined by spaces. DevExpress draws each total in its own column's footer cell.
                var texts = OptionsView.ShowFooter
                    ? VisibleColumns.SelectMany(c => c.Summary.Cast<GridColumnSummaryItem>().Where(x => x.SummaryType != SummaryItemType.None)
                        .Select(x => c.GetCaption() + ": " + x.GetDisplayText(x.SummaryValue))).ToList()
                    : new List<string>();
                GridControl.ShowFooter(string.Join("    ", texts));
            }
        }
        internal override void OnValuesChanged() => UpdateTotalSummary();
        public override void RefreshData()
        {
            base.RefreshData();
            if (!IsUpdateLocked) UpdateTotalSummary();
        }

        // ---- grouping ----
        public void ClearGrouping() { BeginUpdate(); foreach (GridColumn c in Columns) c.GroupIndex = -1; EndUpdate(); EndGrouping?.Invoke(this, EventArgs.Empty); }
        public void CollapseAllDetails() => _expandedMasters.Clear();
        // Master rows open their detail levels only as a state: details are not drawn by this grid.
        readonly HashSet<Tuple<int, string>> _expandedMasters = new HashSet<Tuple<int, string>>();
        public void ExpandMasterRow(int rowHandle) => SetMasterRowExpanded(rowHandle, true);
        public void SetMasterRowExpanded(int rowHandle, bool expanded) => SetMasterRowExpanded(rowHandle, "", expanded);
        public void SetMasterRowExpanded(int rowHandle, int relationIndex, bool expanded) => SetMasterRowExpanded(rowHandle, relationIndex.ToString(), expanded);
        public void SetMasterRowExpanded(int rowHandle, string levelName, bool expanded)
        {
            var key = Tuple.Create(GetDataSourceRowIndex(rowHandle), levelName ?? "");
            if (expanded) _expandedMasters.Add(key); else _expandedMasters.Remove(key);
        }
        /// <summary>
        /// Always null in this stub, since details are never built. In DevExpress it returns the
        /// detail view of an expanded master row.
        /// </summary>
        public BaseView GetDetailView(int rowHandle, int relationIndex) => null;
        /// <summary>The group summaries of a group row, computed from its rows: "(a, b)".</summary>
        public string GetGroupSummaryText(int rowHandle)
        {
            if (!IsGroupRow(rowHandle) || GroupSummary.Count == 0) return "";
            var rows = GroupSourceRows(rowHandle);
            return "(" + string.Join(", ", GroupSummary.Cast<GridGroupSummaryItem>().Select(s => s.GetDisplayText(ComputeSummary(s, rows, OptionsBehavior.SummariesIgnoreNullValues)))) + ")";
        }
        public void BeginSort() => BeginUpdate();
        public void EndSort() => EndUpdate();
        /// <summary>
        /// Here this is simply the Appearance object itself. In DevExpress PaintAppearance holds
        /// the merged appearances the view actually paints with, skin defaults included.
        /// </summary>
        public GridViewAppearances PaintAppearance => Appearance;

        // ---- find panel ----
        DevExpress.XtraGrid.Controls.FindControl _findPanel;
        bool _findShown;
        public void HideFindPanel()
        {
            _findShown = false;
            if (OptionsFind.ClearFindOnClose) ApplyFindFilter("");
            UpdateFindPanel();
        }

        /// <summary>Shows the find panel above the grid (in the grid's parent) while it is asked for.</summary>
        internal void UpdateFindPanel()
        {
            // DevExpress draws the find panel inside the grid. Here it is a separate control
            // docked at the top of the grid's parent, and it stays hidden unless the grid fills a
            // parent that is not a LayoutControl.
            bool show = (_findShown || OptionsFind.AlwaysVisible) && OptionsFind.AllowFindPanel;
            var grid = GridControl;
            if (show && _findPanel == null && grid != null && grid.MainView == this)
                _findPanel = CreateFindPanel(OptionsFind);
            if (_findPanel == null) return;
            var parent = grid?.Parent;
            if (show && parent != null && grid.Dock == DockStyle.Fill && !(parent is DevExpress.XtraLayout.LayoutControl))
            {
                if (_findPanel.Parent != parent)
                {
                    _findPanel.Dock = DockStyle.Top;
                    parent.Controls.Add(_findPanel);
                    parent.Controls.SetChildIndex(_findPanel, parent.Controls.GetChildIndex(grid) + 1);
                }
                _findPanel.Visible = true;
            }
            else _findPanel.Visible = false;
        }

        /// <summary>
        /// Does nothing in this stub, unlike DevExpress, where it resizes the columns to fit their
        /// contents.
        /// </summary>
        public void BestFitColumns() { }
        public void BestFitColumns(bool fast) { }
        /// <summary>
        /// Does nothing in this stub, unlike DevExpress, which opens the customization form (the
        /// column and band chooser).
        /// </summary>
        public void ShowCustomization() { }
        public void HideCustomization() { }

        // ---- hit testing and view info ----
        public GridHitInfo CalcHitInfo(Point pt) => CalcHitInfo(pt.X, pt.Y);
        public GridHitInfo CalcHitInfo(int x, int y)
        {
            var info = new GridHitInfo { HitPoint = new Point(x, y) };
            if (GridControl == null) return info;
            var hit = GridControl.HitTest(x, y);
            // Only RowCell, Row, Column and EmptyRow are told apart here. DevExpress also reports
            // the row indicator, group rows, footer, group panel and other areas.
            if (hit.RowIndex >= 0 && hit.RowIndex < GridControl.DisplayHandles.Count)
            {
                info.RowHandle = GridControl.DisplayHandles[hit.RowIndex];
                info.HitTest = hit.ColumnIndex >= 0 ? GridHitTest.RowCell : GridHitTest.Row;
            }
            if (hit.ColumnIndex >= 0) info.Column = GridControl.Columns[hit.ColumnIndex].Tag as GridColumn;
            if (hit.Type == DataGridViewHitTestType.ColumnHeader) info.HitTest = GridHitTest.Column;
            if (hit.Type == DataGridViewHitTestType.None) info.HitTest = GridHitTest.EmptyRow;
            return info;
        }
        public override DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo GetViewInfo() => new GridViewInfo(this);
        protected virtual string ViewName => "GridView";
        protected virtual DevExpress.XtraGrid.Controls.FindControl CreateFindPanel(object findPanelProperties) => new DevExpress.XtraGrid.Controls.FindControl(this, findPanelProperties);

        /// <summary>Applies to an appearance the view's style conditions and format rules that hold for a cell
        /// (column Nothing: those that apply to the whole row).</summary>
        internal void ApplyFormatRules(int rowHandle, GridColumn column, AppearanceObject appearance)
        {
            foreach (StyleFormatCondition c in FormatConditions)
            {
                if (!c.Enabled || !(c.ApplyToRow || (column != null && (c.Column == null || c.Column == column)))) continue;
                var value = c.Column == null ? null : GetRowCellValue(rowHandle, c.Column);
                if (StyleConditionHolds(c, value, rowHandle)) appearance.Assign(c.Appearance);
            }
            foreach (GridFormatRule r in FormatRules)
            {
                if (!r.Enabled || r.Rule == null) continue;
                var target = r.ColumnApplyTo ?? r.Column;
                if (!(r.ApplyToRow || (column != null && target == column))) continue;
                if (!FormatRuleHolds(r, rowHandle)) continue;
                Merge(appearance, r.Rule.Appearance);
                ApplyPredefined(appearance, r.Rule.PredefinedName);
                if (r.StopIfTrue) break;
            }
        }

        /// <summary>The looks a rule can name instead of its own appearance ("Red Fill", "Green Fill, Green Text", "Green Bold Text" ...).</summary>
        static void ApplyPredefined(AppearanceObject target, string name)
        {
            if (string.IsNullOrEmpty(name)) return;
            if (name.StartsWith("Red Fill")) target.BackColor = Color.FromArgb(255, 199, 206);
            else if (name.StartsWith("Green Fill")) target.BackColor = Color.FromArgb(198, 239, 206);
            else if (name.StartsWith("Yellow Fill")) target.BackColor = Color.FromArgb(255, 235, 156);
            if (name.Contains("Red Text")) target.ForeColor = Color.FromArgb(156, 0, 6);
            else if (name.Contains("Green Text") || name.StartsWith("Green Bold Text")) target.ForeColor = Color.FromArgb(0, 97, 0);
            else if (name.Contains("Yellow Text")) target.ForeColor = Color.FromArgb(156, 101, 0);
            if (name.Contains("Bold")) { target.Font = new Font(target.Font, FontStyle.Bold); target.Options.UseFont = true; }
        }

        static void Merge(AppearanceObject target, AppearanceObject source)
        {
            if (!source.BackColor.IsEmpty) target.BackColor = source.BackColor;
            if (!source.ForeColor.IsEmpty) target.ForeColor = source.ForeColor;
            if (source.Options.UseFont) { target.Font = source.Font; target.Options.UseFont = true; }
        }

        bool FormatRuleHolds(GridFormatRule r, int rowHandle)
        {
            var value = r.Column == null ? null : GetRowCellValue(rowHandle, r.Column);
            // Only expression, value and unique/duplicate rules can hold here. Rules of any other
            // kind give false, though DevExpress also evaluates top/bottom, average, data bar,
            // colour scale and icon set rules.
            switch (r.Rule)
            {
                case DevExpress.XtraEditors.FormatConditionRuleExpression x:
                    return ExpressionHolds(x.Expression, rowHandle);
                case DevExpress.XtraEditors.FormatConditionRuleValue v:
                    if (v.Condition == DevExpress.XtraEditors.FormatCondition.Expression) return ExpressionHolds(v.Expression, rowHandle);
                    return ConditionHolds((FormatConditionEnum)(int)v.Condition, value, v.Value1, v.Value2);
                case DevExpress.XtraEditors.FormatConditionRuleUniqueDuplicate u:
                    if (r.Column == null) return false;
                    int same = VisibleSourceRows.Count(i => ColumnViewCompare(GetListSourceRowCellValue(i, r.Column), value) == 0);
                    return u.FormatRule == DevExpress.XtraEditors.FormatRuleUniqueDuplicate.Duplicate ? same > 1 : same == 1;
            }
            return false;
        }

        bool ExpressionHolds(string expression, int rowHandle)
        {
            var row = GetRow(rowHandle);
            return row != null && !string.IsNullOrEmpty(expression) && GridFilter.Fit(null, DevExpress.Data.Filtering.CriteriaOperator.Parse(expression), row);
        }

        static bool ConditionHolds(FormatConditionEnum condition, object value, object value1, object value2)
        {
            int Cmp(object other) => ColumnViewCompare(value, other is string s && value != null && !(value is string) ? ConvertLike(s, value) : other);
            switch (condition)
            {
                case FormatConditionEnum.Equal: return Cmp(value1) == 0;
                case FormatConditionEnum.NotEqual: return Cmp(value1) != 0;
                case FormatConditionEnum.Less: return Cmp(value1) < 0;
                case FormatConditionEnum.LessOrEqual: return Cmp(value1) <= 0;
                case FormatConditionEnum.Greater: return Cmp(value1) > 0;
                case FormatConditionEnum.GreaterOrEqual: return Cmp(value1) >= 0;
                case FormatConditionEnum.Between: return Cmp(value1) >= 0 && Cmp(value2) <= 0;
                case FormatConditionEnum.NotBetween: return Cmp(value1) < 0 || Cmp(value2) > 0;
            }
            return false;
        }

        static object ConvertLike(string text, object sample)
        {
            try { return TypeDescriptor.GetConverter(sample.GetType()).ConvertFromInvariantString(text); }
            catch (Exception) { return text; }
        }

        bool StyleConditionHolds(StyleFormatCondition c, object value, int rowHandle)
        {
            if (c.Condition == FormatConditionEnum.Expression) return ExpressionHolds(c.Expression, rowHandle);
            return ConditionHolds(c.Condition, value, c.Value1, c.Value2);
        }
    }


    // ---- options: plain property bags ----
    public partial class GridOptionsBehavior : ColumnViewOptionsBehavior
    {
        public DefaultBoolean AllowFixedGroups { get; set; }
        public DefaultBoolean AllowGroupExpandAnimation { get; set; }
        public DefaultBoolean AllowPixelScrolling { get; set; }
        public DefaultBoolean AllowSortAnimation { get; set; }
        public bool AutoExpandAllGroups { get; set; }
    }
    public partial class GridOptionsCustomization
    {
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowColumnResizing { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool AllowQuickHideColumns { get; set; } = true;
        public bool AllowRowSizing { get; set; }
        public bool AllowSort { get; set; } = true;
    }
    public partial class GridOptionsDetail
    {
        public bool AllowExpandEmptyDetails { get; set; }
        public bool AllowZoomDetail { get; set; } = true;
        public bool EnableDetailToolTip { get; set; }
        public bool EnableMasterViewMode { get; set; } = true;
        public bool ShowDetailTabs { get; set; } = true;
        public bool SmartDetailExpand { get; set; } = true;
    }
    public partial class GridOptionsEditForm
    {
        public int EditFormColumnCount { get; set; } = 3;
    }
    public partial class GridOptionsFilter
    {
        public bool AllowColumnMRUFilterList { get; set; } = true;
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowMRUFilterList { get; set; } = true;
        public bool ShowAllTableValuesInFilterPopup { get; set; }
        public bool AllowFilterIncrementalSearch { get; set; } = true;
    }
    public partial class GridOptionsMenu
    {
        public bool EnableColumnMenu { get; set; } = true;
        public bool EnableFooterMenu { get; set; } = true;
        public bool EnableGroupPanelMenu { get; set; } = true;
    }
    public partial class GridOptionsPrint
    {
        public bool AllowPrint { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool ExpandAllDetails { get; set; }
        public bool ExpandAllGroups { get; set; } = true;
        public bool PrintDetails { get; set; }
        public bool PrintGroupFooter { get; set; } = true;
        public bool PrintPreview { get; set; }
    }
    public partial class GridOptionsSelection
    {
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool EnableAppearanceFocusedRow { get; set; } = true;
        public bool MultiSelect { get; set; }
        public GridMultiSelectMode MultiSelectMode { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInGroupRow { get; set; }
        public bool UseIndicatorForSelection { get; set; } = true;
    }
    public partial class GridOptionsView : ColumnViewOptionsView
    {
        public bool AllowHtmlDrawHeaders { get; set; }
        public bool AutoCalcPreviewLineCount { get; set; }
        public bool ColumnAutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public GroupFooterShowMode GroupFooterShowMode { get; set; }
        public DevExpress.XtraEditors.Controls.FilterButtonShowMode HeaderFilterButtonShowMode { get; set; }
        NewItemRowPosition _newItemRowPosition;
        public NewItemRowPosition NewItemRowPosition { get { return _newItemRowPosition; } set { if (_newItemRowPosition == value) return; _newItemRowPosition = value; Changed?.Invoke(); } }
        public bool RowAutoHeight { get; set; }
        public bool ShowColumnHeaders { get; set; } = true;
        public bool ShowDetailButtons { get; set; } = true;
        public bool ShowFooter { get; set; }
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowGroupPanelColumnsAsSingleRow { get; set; }
        public DefaultBoolean ShowHorizontalLines { get; set; }
        public DefaultBoolean ShowVerticalLines { get; set; }
        public bool ShowIndicator { get; set; } = true;
        public bool ShowPreview { get; set; }
    }

    public partial class GridViewAppearances
    {
        AppearanceObject A() => new AppearanceObject();
        public GridViewAppearances()
        {
            ColumnFilterButton = A(); ColumnFilterButtonActive = A(); Empty = A(); EvenRow = A(); FilterCloseButton = A(); FilterPanel = A();
            FixedLine = A(); FocusedCell = A(); FocusedRow = A(); FooterPanel = A(); GroupButton = A(); GroupFooter = A(); GroupPanel = A();
            GroupRow = A(); HeaderPanel = A(); HideSelectionRow = A(); HorzLine = A(); OddRow = A(); Preview = A(); Row = A();
            RowSeparator = A(); SelectedRow = A(); TopNewRow = A(); VertLine = A(); ViewCaption = A();
        }
        public AppearanceObject ColumnFilterButton { get; private set; }
        public AppearanceObject ColumnFilterButtonActive { get; private set; }
        public AppearanceObject Empty { get; private set; }
        public AppearanceObject EvenRow { get; private set; }
        public AppearanceObject FilterCloseButton { get; private set; }
        public AppearanceObject FilterPanel { get; private set; }
        public AppearanceObject FixedLine { get; private set; }
        public AppearanceObject FocusedCell { get; private set; }
        public AppearanceObject FocusedRow { get; private set; }
        public AppearanceObject FooterPanel { get; private set; }
        public AppearanceObject GroupButton { get; private set; }
        public AppearanceObject GroupFooter { get; private set; }
        public AppearanceObject GroupPanel { get; private set; }
        public AppearanceObject GroupRow { get; private set; }
        public AppearanceObject HeaderPanel { get; private set; }
        public AppearanceObject HideSelectionRow { get; private set; }
        public AppearanceObject HorzLine { get; private set; }
        public AppearanceObject OddRow { get; private set; }
        public AppearanceObject Preview { get; private set; }
        public AppearanceObject Row { get; private set; }
        public AppearanceObject RowSeparator { get; private set; }
        public AppearanceObject SelectedRow { get; private set; }
        public AppearanceObject TopNewRow { get; private set; }
        public AppearanceObject VertLine { get; private set; }
        public AppearanceObject ViewCaption { get; private set; }
    }
}

namespace DevExpress.Utils
{
    /// <summary>What a grid view's saved layout holds (OptionsLayout of the grid views).</summary>
    public partial class OptionsLayoutGrid : OptionsLayoutBase
    {
        public OptionsLayoutGrid() { Columns = new OptionsColumnLayout(); }
        public OptionsColumnLayout Columns { get; private set; }
        public bool StoreAllOptions { get; set; }
        public bool StoreAppearance { get; set; }
    }
    public partial class OptionsColumnLayout
    {
        public bool AddNewColumns { get; set; } = true;
        public bool RemoveOldColumns { get; set; } = true;
        public bool StoreAllOptions { get; set; }
        public bool StoreAppearance { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    using DevExpress.Data;
    using DevExpress.Utils;

    public partial class ColumnViewOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public DefaultBoolean AllowAddRows { get; set; }
        public DefaultBoolean AllowDeleteRows { get; set; }
        public bool AllowIncrementalSearch { get; set; }
        public EditorShowMode EditorShowMode { get; set; }
        public CacheRowValuesMode CacheValuesOnRowUpdating { get; set; }
        public bool SummariesIgnoreNullValues { get; set; }
    }
    public partial class ColumnViewOptionsFind
    {
        public bool AllowFindPanel { get; set; } = true;
        bool _alwaysVisible;
        public bool AlwaysVisible { get { return _alwaysVisible; } set { _alwaysVisible = value; Changed?.Invoke(); } }
        internal Action Changed;
        public bool ClearFindOnClose { get; set; } = true;
        public string FindFilterColumns { get; set; } = "*";
        public DevExpress.XtraEditors.FindMode FindMode { get; set; }
        public bool SearchInPreview { get; set; }
        public bool ShowClearButton { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
        public string FindNullPrompt { get; set; }
    }
    public partial class ColumnViewOptionsView
    {
        bool _showAutoFilterRow;
        public bool ShowAutoFilterRow { get { return _showAutoFilterRow; } set { if (_showAutoFilterRow == value) return; _showAutoFilterRow = value; Changed?.Invoke(); } }
        internal Action Changed;
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public bool ShowViewCaption { get; set; }
        public GridAnimationType AnimationType { get; set; }
        public DevExpress.XtraEditors.WaitAnimationOptions WaitAnimationOptions { get; set; }
        public int BestFitMaxRowCount { get; set; } = -1;
    }
}
