// Stand-in for DevExpress.XtraGrid.Views.Layout (LayoutView, its cards and fields) and LayoutViewColumn: a column view
// whose template card is a layout group of fields; the rows are shown by the grid like any column view.
using System;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraLayout;

namespace DevExpress.XtraGrid.Views.Layout
{
    public enum LayoutViewMode { SingleRecord, Row, Column, MultiRow, MultiColumn, Carousel }
    public enum LayoutCardArrangeRule { ShowWholeCards, AllowPartialCards }
    public enum CardsAlignment { Center, Near, Far }
    public enum SortFilterButtonShowMode { Default, Nowhere, Nothing, InFieldValue, InFieldCaption }

    public partial class LayoutView : ColumnView
    {
        public LayoutView() : this(null) { }
        public LayoutView(GridControl grid)
        {
            OptionsBehavior = new LayoutViewOptionsBehavior();
            OptionsCustomization = new LayoutViewOptionsCustomization();
            OptionsFilter = new LayoutViewOptionsFilter();
            OptionsFind = new ColumnViewOptionsFind();
            OptionsItemText = new LayoutViewOptionsItemText();
            OptionsLayout = new OptionsLayoutGrid();
            OptionsView = new LayoutViewOptionsView();
            HiddenItems = new HiddenItemsCollection();
            TemplateCard = new LayoutViewCard();
            if (grid != null) GridControl = grid;
        }
        public LayoutViewOptionsBehavior OptionsBehavior { get; private set; }
        public LayoutViewOptionsCustomization OptionsCustomization { get; private set; }
        public LayoutViewOptionsFilter OptionsFilter { get; private set; }
        public ColumnViewOptionsFind OptionsFind { get; private set; }
        public LayoutViewOptionsItemText OptionsItemText { get; private set; }
        public OptionsLayoutGrid OptionsLayout { get; private set; }
        public LayoutViewOptionsView OptionsView { get; private set; }
        public HiddenItemsCollection HiddenItems { get; private set; }
        public LayoutViewCard TemplateCard { get; set; }
        public int CardHorzInterval { get; set; }
        public int CardVertInterval { get; set; }
        public System.Drawing.Size CardMinSize { get; set; }
        public override bool IsEditable => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        internal override bool IsMultiSelect => false;
        internal override bool NewRowOnTop => false;
        protected override string LayoutVersion => OptionsLayout.LayoutVersion;

        public event RowCellCustomDrawEventHandler CustomDrawCardFieldValue;
        public event CustomDrawEventHandler CustomDrawEmptyForeground;
        internal override void RaiseEmptyForeground(System.Windows.Forms.PaintEventArgs e)
        {
            // This stub raises the event only when the view has no data rows and is attached to a
            // grid, and it passes the grid's whole client rectangle as the bounds. DevExpress
            // raises it when painting the view's empty space whether or not rows exist, which is
            // why handlers written for it test the row count themselves.
            if (CustomDrawEmptyForeground == null || DataRowCount > 0 || GridControl == null) return;
            CustomDrawEmptyForeground(this, new CustomDrawEventArgs(e.Graphics, GridControl.ClientRectangle, new AppearanceObject()));
        }
    }

    public partial class LayoutViewOptionsBehavior : ColumnViewOptionsBehavior
    {
        public bool AllowExpandCollapse { get; set; } = true;
        public bool AllowRuntimeCustomization { get; set; } = true;
    }
    public partial class LayoutViewOptionsCustomization
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool ShowGroupCardCaptions { get; set; } = true;
    }
    public partial class LayoutViewOptionsFilter
    {
        public bool AllowColumnMRUFilterList { get; set; } = true;
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowFilterIncrementalSearch { get; set; } = true;
    }
    public partial class LayoutViewOptionsItemText { public int TextToControlDistance { get; set; } = 5; }
    public partial class LayoutViewOptionsView : ColumnViewOptionsView
    {
        public bool AllowHotTrackFields { get; set; } = true;
        public LayoutCardArrangeRule CardArrangeRule { get; set; }
        public CardsAlignment CardsAlignment { get; set; }
        public bool ShowCardCaption { get; set; } = true;
        public bool ShowCardExpandButton { get; set; } = true;
        public bool ShowCardFieldBorders { get; set; }
        public bool ShowCardLines { get; set; } = true;
        public bool ShowHeaderPanel { get; set; } = true;
        public LayoutViewMode ViewMode { get; set; }
    }

    /// <summary>The card template of a layout view: a layout group of the view's fields.</summary>
    public partial class LayoutViewCard : LayoutControlGroup { }

    /// <summary>The place of a column in the view's card.</summary>
    public partial class LayoutViewField : LayoutControlItem
    {
        public int EditorPreferredWidth { get; set; }
        public bool AllowHotTrack { get; set; } = true;
        public LayoutViewColumn Column { get; internal set; }
    }

    public partial class LayoutViewFieldOptions
    {
        public SortFilterButtonShowMode SortFilterButtonShowMode { get; set; }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    using DevExpress.XtraGrid.Views.Layout;

    public partial class LayoutViewColumn : GridColumn
    {
        LayoutViewField _field;
        public LayoutViewField LayoutViewField { get { return _field; } set { _field = value; if (value != null) value.Column = this; } }
        public LayoutViewFieldOptions OptionsField { get; } = new LayoutViewFieldOptions();
    }
}
