// Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo (view info and hit info of a grid view) and the view registrator.
using System;
using System.Collections;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid.Views.Base.ViewInfo
{
    public partial class BaseViewInfo
    {
        protected BaseViewInfo(BaseView view) { View = view; }
        public BaseView View { get; private set; }
        public Rectangle Bounds => View.GridControl == null ? Rectangle.Empty : View.GridControl.ClientRectangle;
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public enum GridHitTest { None, Row, RowCell, Column, EmptyRow, GroupPanel, RowIndicator, Footer, ColumnButton, RowGroupButton }

    public partial class GridHitInfo
    {
        public Point HitPoint { get; set; }
        public int RowHandle { get; set; } = GridControl.InvalidRowHandle;
        public GridColumn Column { get; set; }
        public GridHitTest HitTest { get; set; }
        public bool InRow => HitTest == GridHitTest.Row || HitTest == GridHitTest.RowCell;
        public bool InRowCell => HitTest == GridHitTest.RowCell;
        public bool InDataRow => InRow && RowHandle >= 0;
        public bool InColumn => HitTest == GridHitTest.Column;
        public bool IsValid => HitTest != GridHitTest.None;
    }

    public partial class GridViewRects
    {
        internal GridViewRects(GridViewInfo info) { _info = info; }
        readonly GridViewInfo _info;
        public Rectangle ClientRect => _info.Bounds;
        /// <summary>The part of the grid below the last row.</summary>
        public Rectangle EmptyRows
        {
            get
            {
                var grid = _info.View.GridControl;
                if (grid == null) return Rectangle.Empty;
                int top = grid.ColumnHeadersVisible ? grid.ColumnHeadersHeight : 0;
                for (int i = 0; i < grid.Rows.Count; i++) top += grid.Rows[i].Height;
                var r = grid.ClientRectangle;
                return new Rectangle(r.Left, Math.Min(top, r.Bottom), r.Width, Math.Max(0, r.Bottom - top));
            }
        }
    }

    public partial class GridViewInfo : DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo
    {
        public GridViewInfo(GridView view) : base(view) { ViewRects = new GridViewRects(this); }
        public new GridView View => (GridView)base.View;
        public GridViewRects ViewRects { get; private set; }
        public int MinRowHeight => View.GridControl?.RowTemplate.Height ?? 22;
        public int ColumnRowHeight => View.GridControl?.ColumnHeadersHeight ?? 22;
        /// <summary>
        /// This is empty in this stub. In DevExpress, this call computes the bounds of the view's
        /// rows, cells and other elements.
        /// </summary>
        public void CalcViewInfo() { }
        public int CalcBestFit() => 0;
        public GridHitInfo CalcHitInfo(Point pt) => View.CalcHitInfo(pt);

        /// <summary>Sets the cell's appearance from the view's row appearance and its format rules that apply to the cell.</summary>
        public void UpdateCellAppearance(GridCellInfo cell)
        {
            cell.Appearance.Assign(View.Appearance.Row);
            View.ApplyFormatRules(cell.RowHandle, cell.Column, cell.Appearance);
        }
    }

    public partial class GridColumnInfoArgs
    {
        public GridColumnInfoArgs(GridColumn column) { Column = column; }
        public GridColumn Column { get; private set; }
    }

    public partial class GridRowInfo : DevExpress.Utils.Drawing.ObjectInfoArgs
    {
        public GridViewInfo ViewInfo { get; protected set; }
        public int RowHandle { get; protected set; }
        public int Level { get; protected set; }
    }

    public partial class GridDataRowInfo : GridRowInfo
    {
        public GridDataRowInfo(GridViewInfo viewInfo, int rowHandle, int level) { ViewInfo = viewInfo; RowHandle = rowHandle; Level = level; }
    }

    /// <summary>A group row: the grouped column, its value and the text shown.</summary>
    public partial class GridGroupRowInfo : GridRowInfo
    {
        public GridGroupRowInfo(GridViewInfo viewInfo, int rowHandle, int level, GridColumn column, string groupText)
        { ViewInfo = viewInfo; RowHandle = rowHandle; Level = level; Column = column; GroupText = groupText; }
        public GridColumn Column { get; private set; }
        public string GroupText { get; set; }
        public object EditValue { get; set; }
        public Rectangle ButtonBounds { get; set; }
    }

    public partial class GridCellInfo
    {
        public GridCellInfo(GridColumnInfoArgs columnInfo, GridDataRowInfo rowInfo, Rectangle bounds)
        { ColumnInfo = columnInfo; RowInfo = rowInfo; Bounds = bounds; Appearance = new AppearanceObject(); }
        public GridColumnInfoArgs ColumnInfo { get; private set; }
        public GridDataRowInfo RowInfo { get; private set; }
        public Rectangle Bounds { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        public GridColumn Column => ColumnInfo?.Column;
        public int RowHandle => RowInfo?.RowHandle ?? GridControl.InvalidRowHandle;
        public object CellValue => RowInfo?.ViewInfo.View.GetRowCellValue(RowHandle, Column);
    }
}

namespace DevExpress.XtraGrid.Registrator
{
    public abstract partial class BaseInfoRegistrator
    {
        public abstract string ViewName { get; }
        public abstract BaseView CreateView(GridControl grid);
    }

    public partial class GridInfoRegistrator : BaseInfoRegistrator
    {
        public override string ViewName => "GridView";
        public override BaseView CreateView(GridControl grid) => new GridView(grid);
    }

    public partial class InfoCollection : CollectionBase
    {
        public BaseInfoRegistrator this[int index] => (BaseInfoRegistrator)List[index];
        public BaseInfoRegistrator this[string viewName]
        {
            get { foreach (BaseInfoRegistrator r in List) if (r.ViewName == viewName) return r; return null; }
        }
        public void Add(BaseInfoRegistrator registrator) { List.Add(registrator); }
    }
}

namespace DevExpress.XtraGrid
{
    using DevExpress.XtraGrid.Registrator;

    public partial class GridControl
    {
        InfoCollection _available;
        InfoCollection AvailableViews
        {
            get
            {
                if (_available == null) { _available = new InfoCollection(); RegisterAvailableViewsCore(_available); }
                return _available;
            }
        }
        protected virtual void RegisterAvailableViewsCore(InfoCollection collection) { collection.Add(new GridInfoRegistrator()); }
        protected virtual BaseView CreateDefaultView() => CreateView("GridView");
        /// <summary>Makes a view of a registered kind for this grid.</summary>
        public BaseView CreateView(string name) => AvailableViews[name]?.CreateView(this);
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    /// <summary>The cell a grid tooltip belongs to.</summary>
    public partial class CellToolTipInfo
    {
        public CellToolTipInfo(int rowHandle, DevExpress.XtraGrid.Columns.GridColumn column, string type) { RowHandle = rowHandle; Column = column; Type = type; }
        public int RowHandle { get; private set; }
        public DevExpress.XtraGrid.Columns.GridColumn Column { get; private set; }
        public string Type { get; private set; }
        public override bool Equals(object obj) => obj is CellToolTipInfo c && c.RowHandle == RowHandle && c.Column == Column && c.Type == Type;
        public override int GetHashCode() => RowHandle ^ (Column?.GetHashCode() ?? 0);
    }
}

namespace DevExpress.XtraGrid
{
    /// <summary>The object a grid tooltip is shown for: a view and one of its cells.</summary>
    public partial class GridToolTipInfo
    {
        public GridToolTipInfo(BaseView view, object info) { View = view; Info = info; }
        public BaseView View { get; private set; }
        public object Info { get; private set; }
        public override bool Equals(object obj) => obj is GridToolTipInfo g && g.View == View && Equals(g.Info, Info);
        public override int GetHashCode() => Info?.GetHashCode() ?? 0;
    }
}
