// Stand-in for DevExpress.XtraGrid.Views.BandedGrid (banded views, bands, banded columns) and
// DevExpress.XtraGrid.Views.Card (CardView): the same column views with their own option bags.
using System;
using System.Collections;
using System.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public partial class BandedGridView : GridView
    {
        public BandedGridView() : this(null) { }
        public BandedGridView(GridControl grid) : base(grid) { Bands = new GridBandCollection(this); }
        public GridBandCollection Bands { get; private set; }
        public new BandedGridOptionsView OptionsView => (BandedGridOptionsView)base.OptionsView;
        protected override GridOptionsView CreateOptionsView() => new BandedGridOptionsView();
    }

    public partial class AdvBandedGridView : BandedGridView
    {
        public AdvBandedGridView() : this(null) { }
        public AdvBandedGridView(GridControl grid) : base(grid) { }
    }

    public partial class BandedGridOptionsView : GridOptionsView
    {
        public bool ShowBands { get; set; } = true;
    }

    public partial class BandedGridColumn : GridColumn
    {
        public int RowIndex { get; set; }
        internal GridBand OwnerBand { get; set; }
    }

    public partial class GridBand
    {
        public GridBand() { Columns = new GridBandColumnCollection(this); AppearanceHeader = new AppearanceObjectEx(); }
        public string Name { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; } = 75;
        public int VisibleIndex { get; set; }
        public bool Visible { get; set; } = true;
        public AppearanceObjectEx AppearanceHeader { get; private set; }
        public GridBandColumnCollection Columns { get; private set; }
        public BandedGridView View { get; internal set; }
    }

    public partial class GridBandColumnCollection : CollectionBase
    {
        readonly GridBand _band;
        internal GridBandColumnCollection(GridBand band) { _band = band; }
        public BandedGridColumn this[int index] => (BandedGridColumn)List[index];
        /// <summary>
        /// Only OwnerBand moves: a column added to a second band stays in the first band's list
        /// too, while in DevExpress a column belongs to one band.
        /// </summary>
        public void Add(BandedGridColumn column) { if (!List.Contains(column)) List.Add(column); column.OwnerBand = _band; }
    }

    public partial class GridBandCollection : CollectionBase
    {
        readonly BandedGridView _view;
        internal GridBandCollection(BandedGridView view) { _view = view; }
        public GridBand this[int index] => (GridBand)List[index];
        public void Add(GridBand band) { List.Add(band); band.View = _view; }
        public void AddRange(GridBand[] bands) { foreach (var b in bands) Add(b); }
    }
}

namespace DevExpress.XtraGrid.Views.Card
{
    public partial class CardView : ColumnView
    {
        public CardView() : this(null) { }
        public CardView(GridControl grid)
        {
            OptionsBehavior = new CardOptionsBehavior();
            OptionsCustomization = new CardOptionsCustomization();
            OptionsFilter = new CardOptionsFilter();
            OptionsView = new CardOptionsView();
            if (grid != null) GridControl = grid;
        }
        public CardOptionsBehavior OptionsBehavior { get; private set; }
        public CardOptionsCustomization OptionsCustomization { get; private set; }
        public CardOptionsFilter OptionsFilter { get; private set; }
        public CardOptionsView OptionsView { get; private set; }
        public string CardCaptionFormat { get; set; }
        public int CardWidth { get; set; } = 200;
        public int FocusedCardTopFieldIndex { get; set; }
        public int MaximumCardColumns { get; set; } = -1;
        public int MaximumCardRows { get; set; } = -1;
        public override bool IsEditable => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        /// <summary>
        /// Cards can never be multi-selected in this stub, whereas the DevExpress CardView allows
        /// it through OptionsSelection.MultiSelect.
        /// </summary>
        internal override bool IsMultiSelect => false;
        internal override bool NewRowOnTop => false;
    }

    public partial class CardOptionsBehavior : ColumnViewOptionsBehavior
    {
        public bool AllowExpandCollapse { get; set; } = true;
        public bool AutoFocusNewCard { get; set; }
        public bool AutoHorzWidth { get; set; }
        public bool FieldAutoHeight { get; set; }
        public bool UseTabKey { get; set; }
    }
    public partial class CardOptionsCustomization { public bool AllowFilter { get; set; } = true; public bool AllowSort { get; set; } = true; }
    public partial class CardOptionsFilter { public bool AllowFilterEditor { get; set; } = true; }
    public partial class CardOptionsView : ColumnViewOptionsView
    {
        public bool ShowCardCaption { get; set; } = true;
        public bool ShowCardExpandButton { get; set; } = true;
        public bool ShowQuickCustomizeButton { get; set; } = true;
    }
}

namespace DevExpress.XtraGrid.Menu
{
    /// <summary>The menu a grid view shows on a right click; handlers of PopupMenuShowing add their items to it.</summary>
    public partial class GridViewMenu : DevExpress.Utils.Menu.DXPopupMenu
    {
        public GridViewMenu(DevExpress.XtraGrid.Views.Grid.GridView view) { View = view; }
        public DevExpress.XtraGrid.Views.Grid.GridView View { get; private set; }
    }
}
