// Stand-in for DevExpress.XtraLayout items (BaseLayoutItem, LayoutControlItem, EmptySpaceItem, SplitterItem, SimpleLabelItem,
// SimpleSeparator, LayoutGroup, LayoutControlGroup, TabbedControlGroup) and DevExpress.XtraLayout.Utils:
// items keep their bounds in their group; the LayoutControl places their controls and captions from them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraLayout.Utils;

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }
    public enum InsertType { Left, Right, Top, Bottom }
    public enum LayoutType { Horizontal, Vertical }

    public struct Padding
    {
        public Padding(int all) { Left = Right = Top = Bottom = all; }
        public Padding(int left, int right, int top, int bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
        public int All { get { return Left == Right && Left == Top && Left == Bottom ? Left : -1; } set { Left = Right = Top = Bottom = value; } }
        public int Width { get { return Left + Right; } }
        public int Height { get { return Top + Bottom; } }
        public static Padding Empty { get { return new Padding(0); } }
    }

    public partial class LayoutGroupEventArgs : EventArgs
    {
        public LayoutGroupEventArgs(LayoutGroup group) { Group = group; }
        public LayoutGroup Group { get; }
    }
    public delegate void LayoutGroupEventHandler(object sender, LayoutGroupEventArgs e);

    public partial class BaseItemCollection : CollectionBase
    {
        public BaseLayoutItem this[int index] { get { return (BaseLayoutItem)List[index]; } }
        public BaseLayoutItem FindByName(string name) { foreach (BaseLayoutItem i in List) if (i.Name == name) return i; return null; }
        internal void AddItem(BaseLayoutItem item) { if (!List.Contains(item)) List.Add(item); }
        public virtual void AddRange(BaseLayoutItem[] items) { foreach (var i in items) AddItem(i); }
        internal void RemoveItem(BaseLayoutItem item) { if (List.Contains(item)) List.Remove(item); }
        public bool Contains(BaseLayoutItem item) { return List.Contains(item); }
        public int IndexOf(BaseLayoutItem item) { return List.IndexOf(item); }
    }

    public partial class ReadOnlyItemCollection : BaseItemCollection { }
}

namespace DevExpress.XtraLayout
{
    public enum SizeConstraintsType { Default, SupportHorzAlignment, Custom }
    public enum TextAlignModeItem { UseParentOptions, AutoSize, CustomSize, AlignInGroups }
    public enum TextAlignModeGroup { UseParentOptions, AlignLocal, AlignWithChildren, AutoSize, CustomSize }
    public enum TextAlignMode { AlignInLayoutControl, AlignInGroups, AlignInGroupsRecursive, AutoSize, CustomSize }
    public enum ItemDragDropMode { Default, Allow, Forbid }
    public enum CustomizationModes { Default, Quick }
    public enum SplitterItemResizeMode { Default, OnlyAdjacentControls, AllSiblings }

    public partial class BaseLayoutItemOptionsToolTip
    {
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public string IconToolTip { get; set; }
        public string IconToolTipTitle { get; set; }
        public ToolTipIconType IconToolTipIconType { get; set; }
    }

    public partial class BaseLayoutItemCustomizationOptions
    {
        public bool AllowDrag { get; set; } = true;
        public bool AllowDrop { get; set; } = true;
        public ItemDragDropMode AllowDragDrop { get; set; }
    }

    public partial class BaseLayoutItemOptionsPrint
    {
        public bool AllowPrint { get; set; } = true;
    }

    public partial class OptionsTableLayoutItem
    {
        public int RowIndex { get; set; }
        public int ColumnIndex { get; set; }
        public int RowSpan { get; set; } = 1;
        public int ColumnSpan { get; set; } = 1;
    }

    public partial class LayoutItemTextOptions
    {
        public int TextToControlDistance { get; set; } = 5;
        public TextAlignModeGroup TextAlignMode { get; set; }
    }

    public partial class BaseLayoutItemAppearances
    {
        public AppearanceObject DisabledLayoutItem { get; } = new AppearanceObject();
        public AppearanceObject DisabledLayoutGroupCaption { get; } = new AppearanceObject();
    }

    public abstract partial class BaseLayoutItem : Component, ISupportInitialize
    {
        LayoutVisibility _visibility;
        string _text = "";
        bool _textVisible = true;
        Point _location;
        Size _size;

        public string Name { get; set; }
        public object Tag { get; set; }
        public LayoutGroup Parent { get; internal set; }
        public LayoutControl Owner { get { return Parent != null ? Parent.Owner : OwnerControl; } }
        internal LayoutControl OwnerControl;
        public string CustomizationFormText { get; set; }
        public virtual string Text { get { return _text; } set { _text = value ?? ""; Changed(); TextChanged?.Invoke(this, EventArgs.Empty); } }
        public bool TextVisible { get { return _textVisible; } set { _textVisible = value; Changed(); } }
        public Size TextSize { get; set; }
        public Locations TextLocation { get; set; }
        public int TextToControlDistance { get; set; } = 5;
        public TextAlignModeItem TextAlignMode { get; set; }
        public Point Location { get { return _location; } set { _location = value; Changed(); } }
        public Size Size { get { return _size; } set { _size = value; Changed(); } }
        public Rectangle Bounds { get { return new Rectangle(_location, _size); } }
        public int Width { get { return _size.Width; } set { Size = new Size(value, _size.Height); } }
        public int Height { get { return _size.Height; } set { Size = new Size(_size.Width, value); } }
        public int X { get { return _location.X; } }
        public int Y { get { return _location.Y; } }
        public virtual Size MinSize { get; set; }
        public Size MaxSize { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        public Utils.Padding Padding { get; set; } = new Utils.Padding(2);
        public Utils.Padding Spacing { get; set; }
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
        public Image Image { get; set; }
        public ContentAlignment ImageAlignment { get; set; }
        public int ImageIndex { get; set; } = -1;
        public bool AllowHide { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool AllowHtmlStringInCaption { get; set; }
        public BaseLayoutItemOptionsToolTip OptionsToolTip { get; } = new BaseLayoutItemOptionsToolTip();
        public OptionsTableLayoutItem OptionsTableLayoutItem { get; } = new OptionsTableLayoutItem();
        public ItemDragDropMode DragDropMode { get; set; }
        public bool IsHidden { get; internal set; }
        public bool ContentVisible { get; set; } = true;
        public BaseLayoutItemCustomizationOptions OptionsCustomization { get; } = new BaseLayoutItemCustomizationOptions();
        public BaseLayoutItemOptionsPrint OptionsPrint { get; } = new BaseLayoutItemOptionsPrint();
        public event EventHandler TextChanged;
        public bool IsGroup { get { return this is LayoutGroup; } }

        public LayoutVisibility Visibility { get { return _visibility; } set { _visibility = value; Changed(); } }
        /// <summary>Shown at run time (its Visibility and its parents' allow it).</summary>
        public bool Visible
        {
            get
            {
                if (IsHidden || _visibility == LayoutVisibility.Never || _visibility == LayoutVisibility.OnlyInCustomization) return false;
                return Parent == null || Parent.Visible && Parent.IsItemShown(this);
            }
        }

        bool _enabled = true;
        public virtual bool Enabled { get { return _enabled; } set { _enabled = value; Changed(); } }

        public void RestoreFromCustomization(BaseLayoutItem baseItem) { RestoreFromCustomization(baseItem, InsertType.Bottom); }
        public void RestoreFromCustomization() { RestoreFromCustomization(Parent ?? Owner?.Root, InsertType.Bottom); }
        /// <summary>
        /// This stub never reads insertType. The item is appended, through AddItem, to baseItem's
        /// group (or to the group baseItem is in, or the root). DevExpress instead inserts the
        /// restored item beside baseItem on the side that insertType names.
        /// </summary>
        public void RestoreFromCustomization(BaseLayoutItem baseItem, InsertType insertType)
        {
            var group = baseItem as LayoutGroup ?? baseItem?.Parent ?? Owner?.Root;
            var owner = Owner;
            if (owner != null) owner.HiddenItems.RemoveItem(this);
            IsHidden = false;
            if (group != null && Parent != group) group.AddItem(this);
            Changed();
        }
        public void HideToCustomization()
        {
            var owner = Owner;
            IsHidden = true;
            owner?.HiddenItems.AddItem(this);
            Changed();
        }

        public void BeginInit() { }
        public void EndInit() { }

        protected void Changed() { Owner?.OnItemChanged(this); }
        public override string ToString() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }

    public partial class LayoutControlItem : LayoutItem
    {
        Control _control;
        public LayoutControlItem() { }
        public LayoutControlItem(LayoutControl layoutControl, Control control) { Control = control; layoutControl?.Root.AddItem(this); }
        public Control Control
        {
            get { return _control; }
            set
            {
                if (_control != null) _control.EnabledChanged -= OnControlEnabledChanged;
                _control = value;
                if (_control != null) _control.EnabledChanged += OnControlEnabledChanged;
                Changed();
            }
        }
        void OnControlEnabledChanged(object sender, EventArgs e) { Changed(); }
        public string ControlName { get { return _control?.Name; } set { } }
        public ContentAlignment ControlAlignment { get; set; }
        public bool TrimClientAreaToControl { get; set; } = true;
        public bool FillControlToClientArea { get; set; } = true;
        public override bool Enabled { get { return _control == null || _control.Enabled; } set { if (_control != null) _control.Enabled = value; } }
        public bool HighlightFocusedItem { get; set; }
    }

    public partial class EmptySpaceItem : LayoutControlItem
    {
        public EmptySpaceItem() { TextVisible = false; }
        public EmptySpaceItem(LayoutControlGroup parent) : this() { parent?.AddItem(this); }
        public bool AllowHotTrack { get; set; }
    }

    public partial class SplitterItem : EmptySpaceItem
    {
        public bool IsCollapsed { get; set; }
        public bool IsCollapsible { get; set; }
        public SplitterItemResizeMode ResizeMode { get; set; }
        /// <summary>
        /// This stub declares PositionChanged but never raises it. IsCollapsed also changes nothing
        /// here. In DevExpress, dragging the splitter moves it and raises this event.
        /// </summary>
        public event EventHandler PositionChanged;
    }

    public partial class SimpleLabelItem : EmptySpaceItem
    {
        public SimpleLabelItem() { TextVisible = true; }
    }

    public partial class SimpleSeparator : EmptySpaceItem { }

    public partial class LayoutGroupItemCollection : CollectionBase
    {
        readonly LayoutGroup _group;
        public LayoutGroupItemCollection(LayoutGroup group) { _group = group; }
        public BaseLayoutItem this[int index] { get { return (BaseLayoutItem)List[index]; } }
        public int Add(BaseLayoutItem item) { return List.Contains(item) ? List.IndexOf(item) : List.Add(item); }
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) if (i != null) Add(i); }
        public void Remove(BaseLayoutItem item) { List.Remove(item); }
        public bool Contains(BaseLayoutItem item) { return List.Contains(item); }
        public int IndexOf(BaseLayoutItem item) { return List.IndexOf(item); }
        public BaseLayoutItem FindByName(string name) { foreach (BaseLayoutItem i in List) if (i.Name == name) return i; return null; }
        protected override void OnInsertComplete(int index, object value)
        {
            var item = (BaseLayoutItem)value;
            if (item.Parent != null && item.Parent != _group) item.Parent.Items.Remove(item);
            item.Parent = _group;
            _group.Owner?.OnItemChanged(item);
        }
        protected override void OnRemoveComplete(int index, object value)
        {
            var item = (BaseLayoutItem)value;
            if (item.Parent == _group) item.Parent = null;
            _group.Owner?.OnItemChanged(_group);
        }
    }

    public partial class LayoutGroup : BaseLayoutItem
    {
        bool _expanded = true;
        public LayoutGroup() { Items = new LayoutGroupItemCollection(this); Padding = new Utils.Padding(0); }
        public LayoutGroupItemCollection Items { get; }
        public bool GroupBordersVisible { get; set; } = true;
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public LayoutItemTextOptions OptionsItemText { get; } = new LayoutItemTextOptions();
        public AppearanceObject AppearanceGroup { get; } = new AppearanceObject();
        public DevExpress.XtraTab.PageAppearance AppearanceTabPage { get; } = new DevExpress.XtraTab.PageAppearance();
        public Image CaptionImage { get; set; }
        public bool AllowDrawBackground { get; set; } = true;
        public bool ExpandButtonVisible { get; set; }
        public DevExpress.Utils.Controls.ExpandButtonMode ExpandButtonMode { get; set; }
        public Utils.LayoutType DefaultLayoutType { get; set; }
        public DevExpress.Utils.GroupElementLocation HeaderButtonsLocation { get; set; }
        public bool ExpandOnDoubleClick { get; set; }
        public DefaultBoolean ShowTabPageCloseButton { get; set; }
        public ContentAlignment ContentImageAlignment { get; set; }
        public Utils.Padding CaptionImagePadding { get; set; }
        public DevExpress.XtraTab.Buttons.CustomHeaderButtonCollection CustomHeaderButtons { get; } = new DevExpress.XtraTab.Buttons.CustomHeaderButtonCollection();
        public bool Expanded
        {
            get { return _expanded; }
            set { if (_expanded == value) return; _expanded = value; Changed(); Owner?.RaiseGroupExpandChanged(this); }
        }

        /// <summary>The size the group's visible items need (set explicitly, or measured from the items' bounds).</summary>
        public override Size MinSize
        {
            get
            {
                if (!base.MinSize.IsEmpty) return base.MinSize;
                int w = 0, h = 0;
                foreach (BaseLayoutItem i in Items)
                {
                    if (!i.Visible && !i.IsHidden && i.Visibility == LayoutVisibility.Never) continue;
                    if (i.IsHidden) continue;
                    w = Math.Max(w, i.Location.X + i.Size.Width);
                    h = Math.Max(h, i.Location.Y + i.Size.Height);
                }
                // The margins here are fixed pixel counts: 20 for the root, 24 for a bordered
                // non-tabbed group, and 18 more for its caption. For example, a bordered child
                // group whose items reach (100, 50) reports 124 x 92. DevExpress derives a group's
                // minimum size from its painted borders and caption instead.
                int pad = Parent == null ? 20 : GroupBordersVisible && !(this is TabbedGroup) ? 24 : 0;
                int top = Parent != null && GroupBordersVisible && !(this is TabbedGroup) ? 18 : 0;
                return new Size(w + pad, h + pad + top);
            }
            set { base.MinSize = value; }
        }

        /// <summary>Whether a child item is shown by this group (tabbed groups show the selected page only).</summary>
        internal protected virtual bool IsItemShown(BaseLayoutItem item) { return _expanded; }

        public LayoutControlItem AddItem() { var i = new LayoutControlItem(); AddItem(i); return i; }
        public LayoutControlItem AddItem(string text, Control control) { var i = new LayoutControlItem { Text = text, Control = control }; AddItem(i); return i; }
        public BaseLayoutItem AddItem(BaseLayoutItem item)
        {
            if (item.Size.IsEmpty) item.Size = new Size(Math.Max(Size.Width, 10), 24);
            if (item.Location == Point.Empty && Items.Count > 0)
            {
                int bottom = 0;
                foreach (BaseLayoutItem i in Items) bottom = Math.Max(bottom, i.Location.Y + i.Size.Height);
                item.Location = new Point(0, bottom);
            }
            Items.Add(item);
            return item;
        }
        /// <summary>
        /// This stub ignores baseItem and insertType and just calls AddItem(item), which stacks the
        /// item below the group's existing items. DevExpress instead places the new item next to
        /// baseItem on the side that insertType names.
        /// </summary>
        public BaseLayoutItem AddItem(BaseLayoutItem item, BaseLayoutItem baseItem, InsertType insertType) { return AddItem(item); }
        public LayoutControlGroup AddGroup() { var g = new LayoutControlGroup(); AddItem(g); return g; }
        public LayoutControlGroup AddGroup(string text) { var g = new LayoutControlGroup { Text = text }; AddItem(g); return g; }
        public TabbedControlGroup AddTabbedGroup() { var g = new TabbedControlGroup(); AddItem(g); return g; }
        public void Remove(BaseLayoutItem item) { Items.Remove(item); }
        public void Clear() { Items.Clear(); }
        public void BeginUpdate() { Owner?.BeginUpdate(); }
        public void EndUpdate() { Owner?.EndUpdate(); }
        public void BestFit() { }
    }

    public partial class LayoutControlGroup : LayoutGroup
    {
        public LayoutControlGroup() { }
        public LayoutControlGroup(LayoutControl owner) { OwnerControl = owner; }
    }

    public partial class LayoutGroupCollection : CollectionBase
    {
        readonly TabbedGroup _owner;
        public LayoutGroupCollection(TabbedGroup owner) { _owner = owner; }
        public LayoutGroup this[int index] { get { return (LayoutGroup)List[index]; } }
        public int Add(LayoutGroup group) { return List.Add(group); }
        public LayoutControlGroup Add() { var g = new LayoutControlGroup(); List.Add(g); return g; }
        public void AddRange(BaseLayoutItem[] groups) { foreach (var g in groups) List.Add(g); }
        public void Remove(LayoutGroup group) { List.Remove(group); }
        public int IndexOf(LayoutGroup group) { return List.IndexOf(group); }
        public bool Contains(LayoutGroup group) { return List.Contains(group); }
        public LayoutGroup FindByName(string name) { foreach (LayoutGroup g in List) if (g.Name == name) return g; return null; }
        protected override void OnInsertComplete(int index, object value)
        {
            var g = (LayoutGroup)value;
            g.Parent = _owner;
            if (_owner.SelectedTabPageIndex < 0) _owner.SelectedTabPageIndex = 0;
            _owner.Owner?.OnItemChanged(_owner);
        }
        protected override void OnRemoveComplete(int index, object value) { ((LayoutGroup)value).Parent = null; _owner.Owner?.OnItemChanged(_owner); }
    }

    public partial class LayoutTabPageChangedEventArgs : EventArgs
    {
        public LayoutTabPageChangedEventArgs(LayoutGroup prevPage, LayoutGroup page) { PrevPage = prevPage; Page = page; }
        public LayoutGroup PrevPage { get; }
        public LayoutGroup Page { get; }
    }
    public delegate void LayoutTabPageChangedEventHandler(object sender, LayoutTabPageChangedEventArgs e);

    public partial class LayoutTabPageChangingEventArgs : CancelEventArgs
    {
        public LayoutTabPageChangingEventArgs(LayoutGroup prevPage, LayoutGroup page) { PrevPage = prevPage; Page = page; }
        public LayoutGroup PrevPage { get; }
        public LayoutGroup Page { get; }
    }
    public delegate void LayoutTabPageChangingEventHandler(object sender, LayoutTabPageChangingEventArgs e);

    /// <summary>A group of pages; only the selected page's items are shown.</summary>
    public partial class TabbedGroup : LayoutGroup
    {
        int _selected = -1;
        public TabbedGroup() { TabPages = new LayoutGroupCollection(this); }
        public LayoutGroupCollection TabPages { get; }
        public bool ShowTabHeader { get; set; } = true;
        public DefaultBoolean ShowTabPageCloseButton { get; set; }
        public bool MultiLine { get; set; }
        public DefaultBoolean HeaderAutoFill { get; set; }
        public DevExpress.Utils.Animation.Transition Transition { get; set; } = new DevExpress.Utils.Animation.Transition();
        public event DevExpress.XtraTab.ViewInfo.CustomHeaderButtonEventHandler CustomHeaderButtonClick;
        public void PerformCustomHeaderButtonClick(DevExpress.XtraTab.Buttons.CustomHeaderButton button) { CustomHeaderButtonClick?.Invoke(this, new DevExpress.XtraTab.ViewInfo.CustomHeaderButtonEventArgs(button, SelectedTabPage)); }
        public int SelectedTabPageIndex
        {
            get { return _selected; }
            set
            {
                if (value == _selected || value >= TabPages.Count) return;
                var prev = _selected >= 0 && _selected < TabPages.Count ? TabPages[_selected] : null;
                var next = value >= 0 ? TabPages[value] : null;
                var changing = new LayoutTabPageChangingEventArgs(prev, next);
                SelectedPageChanging?.Invoke(this, changing);
                if (changing.Cancel) return;
                _selected = value;
                Changed();
                SelectedPageChanged?.Invoke(this, new LayoutTabPageChangedEventArgs(prev, next));
            }
        }
        public LayoutGroup SelectedTabPage
        {
            get { return _selected >= 0 && _selected < TabPages.Count ? TabPages[_selected] : null; }
            set { SelectedTabPageIndex = TabPages.IndexOf(value); }
        }
        public event LayoutTabPageChangedEventHandler SelectedPageChanged;
        public event LayoutTabPageChangingEventHandler SelectedPageChanging;
        internal protected override bool IsItemShown(BaseLayoutItem item) { return item == SelectedTabPage; }
        public LayoutControlGroup AddTabPage() { return TabPages.Add(); }
        public LayoutControlGroup AddTabPage(string text) { var g = TabPages.Add(); g.Text = text; return g; }
    }

    public partial class TabbedControlGroup : TabbedGroup
    {
        public TabbedControlGroup() { }
    }
}
