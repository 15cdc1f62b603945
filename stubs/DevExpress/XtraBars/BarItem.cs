// Stand-in for DevExpress.XtraBars items (BarItem, BarButtonItem, links, ItemClickEventArgs): each link of an item
// becomes a Windows Forms ToolStripItem that follows the item's Caption/Enabled/Visibility/Glyph and raises ItemClick.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarButtonStyle { Default, Check, DropDown, CheckDropDown }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    [Flags] public enum BarLinkUserDefines { None = 0, FullText = 64, Caption = 1, Glyph = 2, PaintStyle = 4, Width = 8, KeyTip = 16, DropDownKeyTip = 32 }
    public enum CheckBoxVisibility { None, BeforeText, AfterText }
    public enum BarItemCaptionAlignment { Default, Near, Center, Far }

    public partial class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public BarItemLink Link { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public partial class BarShortcut
    {
        public BarShortcut() { }
        public BarShortcut(Keys key) { Key = key; }
        /// <summary>
        /// The two keys are joined into a single key combination in this stub, unlike DevExpress,
        /// which keeps the second key as a separate stroke of a two-stroke shortcut.
        /// </summary>
        public BarShortcut(Keys key1, Keys key2) { Key = key1 | key2; }
        public Keys Key { get; }
        public static BarShortcut Empty { get; } = new BarShortcut();
    }

    public partial class BarItemImageOptions
    {
        public Image Image { get; set; }
        public Image LargeImage { get; set; }
        public Image DisabledLargeImage { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int LargeImageIndex { get; set; } = -1;
        public DevExpress.Utils.Svg.SvgImage SvgImage { get; set; }
    }

    public partial class BarItemAppearance : StateAppearances { }
    public partial class MenuAppearance : StateAppearances { }

    public abstract partial class BarItem : Component
    {
        internal readonly List<ToolStripItem> Shown = new List<ToolStripItem>();
        string _caption = "";
        bool _enabled = true;
        BarItemVisibility _visibility;
        Image _glyph;

        public BarManager Manager { get; set; }
        public int Id { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public virtual string Caption { get { return _caption; } set { _caption = value ?? ""; Refresh(); } }
        public bool Enabled { get { return _enabled; } set { _enabled = value; Refresh(); } }
        public BarItemVisibility Visibility { get { return _visibility; } set { _visibility = value; Refresh(); } }
        public Image Glyph { get { return _glyph; } set { _glyph = value; Refresh(); } }
        public Image LargeGlyph { get; set; }
        public Image GlyphDisabled { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int LargeImageIndex { get; set; } = -1;
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public string Hint { get; set; }
        public string Description { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public BarShortcut ItemShortcut { get; set; }
        public BarManagerCategory Category { get; set; }
        public Guid CategoryGuid { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }
        public DevExpress.XtraBars.Ribbon.RibbonItemStyles RibbonStyle { get; set; }
        public BarItemAppearance ItemAppearance { get; } = new BarItemAppearance();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public int Width { get; set; }
        public bool AllowHtmlText { get; set; }
        public string KeyTip { get; set; }
        public BarItemCaptionAlignment CaptionAlignment { get; set; }
        public bool CausesValidation { get; set; }
        public BarItemLinkCollection Links { get; } = new BarItemLinkCollection();
        public bool IsVisible { get { return _visibility == BarItemVisibility.Always || _visibility == BarItemVisibility.OnlyInRuntime; } }

        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemPress;
        /// <summary>
        /// Nothing in this stub raises ItemDoubleClick, unlike DevExpress, which raises it when a
        /// link of the item is double-clicked.
        /// </summary>
        public event ItemClickEventHandler ItemDoubleClick;

        /// <summary>Clicks the item: raises its ItemClick, then its manager's.</summary>
        public virtual void PerformClick() { PerformClick(Links.Count > 0 ? Links[0] : null); }

        internal protected virtual void PerformClick(BarItemLink link)
        {
            if (!_enabled) return;
            var e = new ItemClickEventArgs(this, link);
            ItemPress?.Invoke(this, e);
            OnClick(e);
            ItemClick?.Invoke(this, e);
            Manager?.RaiseItemClick(e);
        }

        protected virtual void OnClick(ItemClickEventArgs e) { }

        /// <summary>Makes the Windows Forms item that shows this item in a tool strip or menu.</summary>
        internal protected virtual ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var t = inMenu ? (ToolStripItem)new ToolStripMenuItem() : new ToolStripButton();
            t.Click += (s, e) => PerformClick(link);
            return t;
        }

        internal ToolStripItem Show(BarItemLink link, bool inMenu)
        {
            var t = CreateToolStripItem(link, inMenu);
            t.Tag = link;
            Shown.Add(t);
            t.Disposed += (s, e) => Shown.Remove(t);
            UpdateToolStripItem(t);
            return t;
        }

        /// <summary>Shows the item's current state in all its tool strip items.</summary>
        public void Refresh() { foreach (var t in Shown.ToArray()) UpdateToolStripItem(t); }

        protected virtual void UpdateToolStripItem(ToolStripItem t)
        {
            var link = t.Tag as BarItemLink;
            t.Text = link != null && !string.IsNullOrEmpty(link.UserCaption) ? link.UserCaption : Caption;
            t.Enabled = _enabled;
            t.Visible = IsVisible && (link == null || link.Visible);
            // Only Glyph or ImageOptions.Image is shown. ImageIndex is never resolved against the
            // manager's Images here, unlike DevExpress, which draws the indexed image.
            t.Image = _glyph ?? ImageOptions.Image;
            t.ToolTipText = Hint ?? SuperTip?.ToString();
        }

        public override string ToString() { return Caption; }
    }

    public partial class BarButtonItem : BarItem
    {
        public BarButtonItem() { }
        public BarButtonItem(BarManager manager, string caption) { Caption = caption; manager?.Items.Add(this); }
        public BarButtonItem(BarManager manager, string caption, int imageIndex) : this(manager, caption) { ImageIndex = imageIndex; }
        bool _down;
        public BarButtonStyle ButtonStyle { get; set; }
        public int GroupIndex { get; set; }
        public int LargeWidth { get; set; }
        public MenuAppearance ItemInMenuAppearance { get; } = new MenuAppearance();
        public MenuDrawMode MenuDrawMode { get; set; }
        public bool AllowAllUp { get; set; }
        public bool ActAsDropDown { get; set; }
        public PopupControl DropDownControl { get; set; }
        public bool DropDownEnabled { get; set; } = true;
        public bool RememberLastCommand { get; set; }
        public bool Down
        {
            get { return _down; }
            set
            {
                if (_down == value) return;
                _down = value;
                if (_down && GroupIndex != 0 && Manager != null)
                    foreach (BarItem i in Manager.Items)
                    {
                        var b = i as BarButtonItem;
                        if (b != null && b != this && b.GroupIndex == GroupIndex) b.Down = false;
                    }
                Refresh();
                DownChanged?.Invoke(this, new ItemClickEventArgs(this, null));
            }
        }
        public event ItemClickEventHandler DownChanged;

        protected override void OnClick(ItemClickEventArgs e)
        {
            if (ButtonStyle == BarButtonStyle.Check || ButtonStyle == BarButtonStyle.CheckDropDown)
                Down = GroupIndex != 0 && !AllowAllUp ? true : !Down;
        }

        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var popup = DropDownControl as PopupMenu;
            if (popup != null && ButtonStyle == BarButtonStyle.DropDown)
            {
                var d = inMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripSplitButton();
                if (d is ToolStripSplitButton) ((ToolStripSplitButton)d).ButtonClick += (s, e) => PerformClick(link);
                else d.Click += (s, e) => PerformClick(link);
                d.DropDownOpening += (s, e) => popup.FillDropDown(d.DropDownItems);
                d.DropDownItems.Add(new ToolStripMenuItem());
                return d;
            }
            return base.CreateToolStripItem(link, inMenu);
        }

        protected override void UpdateToolStripItem(ToolStripItem t)
        {
            base.UpdateToolStripItem(t);
            var b = t as ToolStripButton;
            if (b != null) b.Checked = _down;
            var m = t as ToolStripMenuItem;
            if (m != null) m.Checked = _down;
        }
    }

    public partial class BarItemLink
    {
        public BarItemLink(BarItem item) { Item = item; }
        public BarItem Item { get; }
        public bool BeginGroup { get; set; }
        public bool Visible { get; set; } = true;
        public string UserCaption { get; set; }
        public Image UserGlyph { get; set; }
        public string Caption { get { return !string.IsNullOrEmpty(UserCaption) ? UserCaption : Item.Caption; } set { UserCaption = value; Item.Refresh(); } }
        public bool Enabled { get { return Item.Enabled; } }
        public object Data { get; set; }
        public BarLinkUserDefines UserDefine { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }
        /// <summary>
        /// Does nothing in this stub, unlike DevExpress, which moves keyboard focus to the link.
        /// </summary>
        public void Focus() { }
    }

    public partial class BarItemLinkCollection : CollectionBase
    {
        public BarItemLink this[int index] { get { return (BarItemLink)List[index]; } }
        public event EventHandler CollectionChanged;
        public BarItemLink Add(BarItem item) { var l = new BarItemLink(item); List.Add(l); return l; }
        public BarItemLink Add(BarItem item, bool beginGroup) { var l = Add(item); l.BeginGroup = beginGroup; return l; }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
        public BarItemLink Insert(int index, BarItem item) { var l = new BarItemLink(item); List.Insert(index, l); return l; }
        public void Remove(BarItemLink link) { List.Remove(link); }
        public int IndexOf(BarItemLink link) { return List.IndexOf(link); }
        protected override void OnInsertComplete(int index, object value) { CollectionChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { CollectionChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { CollectionChanged?.Invoke(this, EventArgs.Empty); }
    }

    public partial class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) { Item = item; }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        /// <summary>
        /// mostRecentlyUsed is ignored in this stub, unlike DevExpress, whose LinkPersistInfo keeps
        /// it.
        /// </summary>
        public LinkPersistInfo(BarLinkUserDefines userDefine, bool mostRecentlyUsed, BarItem item, bool beginGroup) { UserDefine = userDefine; Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, bool beginGroup) { UserDefine = userDefine; Item = item; BeginGroup = beginGroup; }
        /// <summary>
        /// userVisible and userWidth are not stored in this stub, unlike DevExpress, whose
        /// LinkPersistInfo keeps them for the link.
        /// </summary>
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool visible, bool userVisible, int userWidth, Image glyph, BarItemPaintStyle paintStyle)
        { UserDefine = userDefine; Item = item; UserCaption = caption; BeginGroup = beginGroup; Visible = visible; UserGlyph = glyph; PaintStyle = paintStyle; }
        /// <summary>
        /// keyTip and dropDownKeyTip are dropped in this stub, unlike DevExpress, which keeps them
        /// as the link's key tips.
        /// </summary>
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool visible, bool userVisible, int userWidth, Image glyph, BarItemPaintStyle paintStyle, string keyTip, string dropDownKeyTip)
            : this(userDefine, item, caption, beginGroup, visible, userVisible, userWidth, glyph, paintStyle) { }
        public BarItem Item { get; set; }
        public bool BeginGroup { get; set; }
        public bool Visible { get; set; } = true;
        public string UserCaption { get; set; }
        public Image UserGlyph { get; set; }
        public BarLinkUserDefines UserDefine { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }
    }

    /// <summary>The design-time list of links (LinksPersistInfo) of a bar, menu or sub-item; each entry becomes a link.</summary>
    public partial class LinksInfo : CollectionBase
    {
        readonly BarItemLinkCollection _links;
        public LinksInfo(BarItemLinkCollection links) { _links = links; }
        public LinkPersistInfo this[int index] { get { return (LinkPersistInfo)List[index]; } }
        public int Add(LinkPersistInfo info) { return List.Add(info); }
        public void AddRange(LinkPersistInfo[] infos) { foreach (var i in infos) List.Add(i); }
        protected override void OnInsertComplete(int index, object value)
        {
            var info = (LinkPersistInfo)value;
            if (info.Item == null) return;
            var l = _links.Add(info.Item, info.BeginGroup);
            l.Visible = info.Visible;
            // Only the caption is applied to the new link. UserGlyph, PaintStyle and the other
            // user-defined settings are not applied here, unlike DevExpress, which carries them
            // onto the link.
            if ((info.UserDefine & BarLinkUserDefines.Caption) != 0) l.UserCaption = info.UserCaption;
        }
    }

    /// <summary>Fills a list of tool strip items with the links of an item list.</summary>
    internal static class LinkRenderer
    {
        public static void Fill(ToolStripItemCollection target, BarItemLinkCollection links, bool inMenu)
        {
            foreach (ToolStripItem old in new ArrayList(target)) old.Dispose();
            target.Clear();
            foreach (BarItemLink link in links)
            {
                if (link.BeginGroup && target.Count > 0) target.Add(new ToolStripSeparator());
                target.Add(link.Item.Show(link, inMenu));
            }
        }
    }
}
