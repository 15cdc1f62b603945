// Stand-in for DevExpress.XtraBars.Ribbon (RibbonControl, RibbonPage, RibbonPageGroup, RibbonPageCategory, RibbonStatusBar,
// RibbonForm, ApplicationMenu, galleries): the ribbon is a strip of page buttons above a tool strip that shows the selected
// page's groups and their items; items raise ItemClick on themselves, the ribbon and its manager.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars.Ribbon
{
    public partial class RibbonBarManager : BarManager
    {
        public RibbonBarManager(RibbonControl ribbon) { Ribbon = ribbon; }
        public RibbonControl Ribbon { get; }
        protected override void BuildBars() { }
    }

    public partial class RibbonPageGroupItemLinkCollection : BarItemLinkCollection { }

    public partial class RibbonPageGroup : Component
    {
        string _text = "";
        bool _visible = true;
        public RibbonPageGroup() { ItemLinks.CollectionChanged += (s, e) => Changed(); }
        public RibbonPageGroup(string text) : this() { _text = text; }
        public string Name { get; set; }
        public string Text { get { return _text; } set { _text = value ?? ""; Changed(); } }
        public bool Visible { get { return _visible; } set { _visible = value; Changed(); } }
        bool _enabled = true;
        public bool Enabled { get { return _enabled; } set { _enabled = value; foreach (BarItemLink l in ItemLinks) l.Item.Enabled = value; } }
        public bool ShowCaptionButton { get; set; } = true;
        public bool AllowTextClipping { get; set; } = true;
        public bool AllowMinimize { get; set; } = true;
        public Image Glyph { get; set; }
        public object Tag { get; set; }
        public string KeyTip { get; set; }
        public RibbonPageGroupItemsLayout ItemsLayout { get; set; }
        public RibbonItemStyles State { get; set; }
        public int MergeOrder { get; set; }
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public RibbonPageGroupItemLinkCollection ItemLinks { get; } = new RibbonPageGroupItemLinkCollection();
        public RibbonPage Page { get; internal set; }
        public RibbonControl Ribbon { get { return Page?.Ribbon; } }
        public event RibbonPageGroupEventHandler CaptionButtonClick;

        /// <summary>A new group with this group's text, settings and item links.</summary>
        public object Clone()
        {
            var g = new RibbonPageGroup(_text) { Name = Name, ShowCaptionButton = ShowCaptionButton, AllowTextClipping = AllowTextClipping, Glyph = Glyph, KeyTip = KeyTip, MergeOrder = MergeOrder };
            foreach (BarItemLink l in ItemLinks) g.ItemLinks.Add(l.Item, l.BeginGroup);
            return g;
        }
        public void PerformCaptionButtonClick() { CaptionButtonClick?.Invoke(this, new RibbonPageGroupEventArgs(this)); }
        void Changed() { Ribbon?.Rebuild(); }
    }

    public partial class RibbonPageGroupEventArgs : EventArgs
    {
        public RibbonPageGroupEventArgs(RibbonPageGroup group) { PageGroup = group; }
        public RibbonPageGroup PageGroup { get; }
    }
    public delegate void RibbonPageGroupEventHandler(object sender, RibbonPageGroupEventArgs e);

    public partial class RibbonPageGroupCollection : CollectionBase
    {
        readonly RibbonPage _page;
        public RibbonPageGroupCollection(RibbonPage page) { _page = page; }
        public RibbonPageGroup this[int index] { get { return (RibbonPageGroup)List[index]; } }
        public RibbonPageGroup this[string text] { get { foreach (RibbonPageGroup g in List) if (g.Text == text) return g; return null; } }
        public int Add(RibbonPageGroup group) { return List.Add(group); }
        public void AddRange(RibbonPageGroup[] groups) { foreach (var g in groups) List.Add(g); }
        public void Remove(RibbonPageGroup group) { List.Remove(group); }
        public bool Contains(RibbonPageGroup group) { return List.Contains(group); }
        public RibbonPageGroup GetGroupByName(string name) { foreach (RibbonPageGroup g in List) if (g.Name == name) return g; return null; }
        protected override void OnInsertComplete(int index, object value) { ((RibbonPageGroup)value).Page = _page; _page.Ribbon?.Rebuild(); }
        protected override void OnRemoveComplete(int index, object value) { ((RibbonPageGroup)value).Page = null; _page.Ribbon?.Rebuild(); }
    }

    public partial class RibbonPage : Component
    {
        string _text = "";
        bool _visible = true;
        public RibbonPage() { Groups = new RibbonPageGroupCollection(this); }
        public RibbonPage(string text) : this() { _text = text; }
        public string Name { get; set; }
        public string Text { get { return _text; } set { _text = value ?? ""; Ribbon?.Rebuild(); } }
        public bool Visible { get { return _visible; } set { _visible = value; Ribbon?.Rebuild(); } }
        public object Tag { get; set; }
        public string KeyTip { get; set; }
        public int MergeOrder { get; set; }
        public Image Image { get; set; }
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public RibbonPageAppearance Appearance { get; } = new RibbonPageAppearance();
        public RibbonPageGroupCollection Groups { get; }
        public RibbonPageCategory Category { get; internal set; }
        internal RibbonControl OwnerRibbon;
        public RibbonControl Ribbon { get { return OwnerRibbon ?? Category?.Ribbon; } }
        public RibbonPageGroup GetGroupByName(string name) { return Groups.GetGroupByName(name); }
    }

    public partial class RibbonPageAppearance : StateAppearances { }

    public partial class RibbonPageCollection : CollectionBase
    {
        readonly RibbonControl _ribbon;
        readonly RibbonPageCategory _category;
        public RibbonPageCollection(RibbonControl ribbon) { _ribbon = ribbon; }
        public RibbonPageCollection(RibbonPageCategory category) { _category = category; }
        public RibbonPage this[int index] { get { return (RibbonPage)List[index]; } }
        public RibbonPage this[string text] { get { return GetPageByText(text); } }
        public int Add(RibbonPage page) { return List.Add(page); }
        public RibbonPage Add(string text) { var p = new RibbonPage(text); List.Add(p); return p; }
        public void AddRange(RibbonPage[] pages) { foreach (var p in pages) List.Add(p); }
        public void Insert(int index, RibbonPage page) { List.Insert(index, page); }
        public void Remove(RibbonPage page) { List.Remove(page); }
        public bool Contains(RibbonPage page) { return List.Contains(page); }
        public int IndexOf(RibbonPage page) { return List.IndexOf(page); }
        public RibbonPage GetPageByText(string text) { foreach (RibbonPage p in List) if (p.Text == text) return p; return null; }
        internal void AddQuiet(RibbonPage page) { InnerList.Add(page); }
        public RibbonPage GetPageByName(string name) { foreach (RibbonPage p in List) if (p.Name == name) return p; return null; }
        protected override void OnInsertComplete(int index, object value)
        {
            var p = (RibbonPage)value;
            if (_ribbon != null) p.OwnerRibbon = _ribbon; else p.Category = _category;
            (_ribbon ?? _category?.Ribbon)?.Rebuild();
        }
        protected override void OnRemoveComplete(int index, object value) { (_ribbon ?? _category?.Ribbon)?.Rebuild(); }
    }

    public partial class RibbonPageCategory : Component
    {
        string _text = "";
        bool _visible = true;
        public RibbonPageCategory() { Pages = new RibbonPageCollection(this); }
        public RibbonPageCategory(string text, Color color) : this() { _text = text; Color = color; }
        public RibbonPageCategory(string text, Color color, bool visible) : this(text, color) { _visible = visible; }
        public string Name { get; set; }
        public string Text { get { return _text; } set { _text = value ?? ""; Ribbon?.Rebuild(); } }
        public Color Color { get; set; }
        public int MergeOrder { get; set; }
        public bool Visible { get { return _visible; } set { _visible = value; Ribbon?.Rebuild(); } }
        public RibbonPageCollection Pages { get; }
        public RibbonControl Ribbon { get; internal set; }
        public RibbonPage GetPageByText(string text) { return Pages.GetPageByText(text); }
        public virtual List<RibbonPage> GetVisiblePages() { return Pages.Cast<RibbonPage>().Where(p => p.Visible).ToList(); }
    }

    /// <summary>The category that holds the ribbon's own pages; GetPageByText searches every page.</summary>
    public partial class RibbonPageCategoryTotal : RibbonPageCategory
    {
        public new RibbonPage GetPageByText(string text) { return Ribbon?.AllPages.FirstOrDefault(p => p.Text == text); }
        public override List<RibbonPage> GetVisiblePages() { return Ribbon == null ? new List<RibbonPage>() : Ribbon.AllPages.Where(p => p.Visible && (p.Category == null || p.Category.Visible)).ToList(); }
    }

    public partial class RibbonPageCategoryCollection : CollectionBase
    {
        readonly RibbonControl _ribbon;
        public RibbonPageCategoryCollection(RibbonControl ribbon) { _ribbon = ribbon; }
        public RibbonPageCategory this[int index] { get { return (RibbonPageCategory)List[index]; } }
        public RibbonPageCategory this[string text] { get { foreach (RibbonPageCategory c in List) if (c.Text == text) return c; return null; } }
        public int Add(RibbonPageCategory category) { return List.Add(category); }
        public void AddRange(RibbonPageCategory[] categories) { foreach (var c in categories) List.Add(c); }
        protected override void OnInsertComplete(int index, object value) { ((RibbonPageCategory)value).Ribbon = _ribbon; _ribbon.Rebuild(); }
        public RibbonPageCategory GetCategoryByText(string text) { foreach (RibbonPageCategory c in List) if (c.Text == text) return c; return null; }
    }

    public partial class RibbonPageChangingEventArgs : CancelEventArgs
    {
        public RibbonPageChangingEventArgs(RibbonPage page) { Page = page; }
        public RibbonPage Page { get; }
    }
    public delegate void RibbonPageChangingEventHandler(object sender, RibbonPageChangingEventArgs e);

    public partial class RibbonQuickAccessToolbar
    {
        public bool ShowCustomizeItem { get; set; } = true;
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
    }

    public partial class RibbonControl : Control, ISupportInitialize, DevExpress.Utils.Menu.IDXMenuManager
    {
        readonly RibbonBarManager _manager;
        readonly ToolStrip _headers = new ToolStrip { Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden, RenderMode = ToolStripRenderMode.System };
        readonly ToolStrip _body = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden, ImageScalingSize = new Size(32, 32) };
        RibbonPage _selected;
        int _init;

        public RibbonControl()
        {
            _manager = new RibbonBarManager(this);
            Pages = new RibbonPageCollection(this);
            PageCategories = new RibbonPageCategoryCollection(this);
            TotalPageCategory = new RibbonPageCategoryTotal { Ribbon = this };
            ExpandCollapseItem = new BarButtonItem { Name = "ExpandCollapseItem" };
            ExpandCollapseItem.ItemClick += (s, e) => Minimized = !Minimized;
            Dock = DockStyle.Top;
            Height = 120;
            Controls.Add(_body);
            Controls.Add(_headers);
        }

        public RibbonBarManager Manager { get { return _manager; } }
        public BarItems Items { get { return _manager.Items; } }
        public BarManagerCategoryCollection Categories { get { return _manager.Categories; } }
        public RibbonPageCollection Pages { get; }
        public RibbonPageCategoryCollection PageCategories { get; }
        public RibbonPageCategory TotalPageCategory { get; }
        public RibbonPageCategoryCollection MergedCategories { get { return PageCategories; } }
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public BarButtonItem ExpandCollapseItem { get; }
        public BarItemLinkCollection QuickToolbarItemLinks { get { return Toolbar.ItemLinks; } }
        public BarItemLinkCollection PageHeaderItemLinks { get; } = new BarItemLinkCollection();
        /// <summary>
        /// The quick access toolbar's links are kept but Rebuild never renders them, unlike the
        /// real ribbon, which shows them above or below the ribbon according to ToolbarLocation.
        /// </summary>
        public RibbonQuickAccessToolbar Toolbar { get; } = new RibbonQuickAccessToolbar();
        public RibbonStatusBar StatusBar { get; set; }
        public object Images { get { return _manager.Images; } set { _manager.Images = value; } }
        public object LargeImages { get { return _manager.LargeImages; } set { _manager.LargeImages = value; } }
        public int MaxItemId { get { return _manager.MaxItemId; } set { _manager.MaxItemId = value; } }
        public BarAndDockingController Controller { get { return _manager.Controller; } set { _manager.Controller = value; } }
        public ToolTipController ToolTipController { get { return _manager.ToolTipController; } set { _manager.ToolTipController = value; } }
        public string ApplicationCaption { get; set; }
        public string ApplicationDocumentCaption { get; set; }
        public string ApplicationButtonText { get; set; }
        public Image ApplicationIcon { get; set; }
        public Component ApplicationButtonDropDownControl { get; set; }
        public bool AutoSizeItems { get; set; }
        public bool ShowToolbarCustomizeItem { get; set; } = true;
        public bool ShowExpandCollapseButton { get; set; } = true;
        public bool ShowCategoryInCaption { get; set; } = true;
        public DefaultBoolean ShowApplicationButton { get; set; }
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        public RibbonQuickAccessToolbarLocation ToolbarLocation { get; set; }
        public RibbonControlStyle RibbonStyle { get; set; }
        public RibbonMdiMergeStyle MdiMergeStyle { get; set; }
        public bool AllowMinimizeRibbon { get; set; } = true;
        public bool AllowKeyTips { get; set; } = true;
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        bool _minimized;
        public bool Minimized { get { return _minimized; } set { _minimized = value; _body.Visible = !value; Height = value ? _headers.Height : 120; } }

        public event ItemClickEventHandler ItemClick { add { _manager.ItemClick += value; } remove { _manager.ItemClick -= value; } }
        public event ItemClickEventHandler ItemPress { add { _manager.ItemPress += value; } remove { _manager.ItemPress -= value; } }
        public event EventHandler SelectedPageChanged;
        public event RibbonPageChangingEventHandler SelectedPageChanging;
        public event EventHandler ApplicationButtonClick;
        public event EventHandler Merge;
        public event EventHandler UnMerge;

        /// <summary>Every page: the ribbon's own, then those of its categories.</summary>
        public IEnumerable<RibbonPage> AllPages
        {
            get
            {
                foreach (RibbonPage p in Pages) yield return p;
                foreach (RibbonPageCategory c in PageCategories) foreach (RibbonPage p in c.Pages) yield return p;
            }
        }

        IEnumerable<RibbonPage> VisiblePages { get { return AllPages.Where(p => p.Visible && (p.Category == null || p.Category.Visible)); } }

        public RibbonPage SelectedPage
        {
            get { return _selected ?? VisiblePages.FirstOrDefault(); }
            set
            {
                if (value == _selected) return;
                var e = new RibbonPageChangingEventArgs(value);
                SelectedPageChanging?.Invoke(this, e);
                if (e.Cancel) return;
                _selected = value;
                Rebuild();
                SelectedPageChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        /// <summary>Every page by its text, the ribbon's own and its categories' (what a merge shows).</summary>
        public RibbonPageCollection MergedPages
        {
            get { var all = new RibbonPageCollection((RibbonControl)null); foreach (var p in AllPages) all.AddQuiet(p); return all; }
        }
        public RibbonPageGroup GetGroupByName(string name)
        {
            foreach (var p in AllPages) { var g = p.GetGroupByName(name); if (g != null) return g; }
            return null;
        }
        public void BeginInit() { _init++; }
        public void EndInit() { if (_init > 0) _init--; Rebuild(); }
        public void ForceInitialize() { Rebuild(); }
        /// <summary>
        /// MergeRibbon ignores its argument and only raises Merge, whereas the real
        /// RibbonControl.MergeRibbon adds the child ribbon's pages, categories and items to this
        /// ribbon; UnMergeRibbon here likewise only raises UnMerge instead of taking them back out.
        /// </summary>
        public void MergeRibbon(RibbonControl ribbon) { Merge?.Invoke(this, EventArgs.Empty); }
        public void UnMergeRibbon() { UnMerge?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// This opens nothing and only raises ApplicationButtonClick, whereas the real method shows
        /// the control assigned to ApplicationButtonDropDownControl; here a PopupMenu assigned
        /// there opens only when the header's application button is clicked.
        /// </summary>
        public void ShowApplicationButtonContentControl() { ApplicationButtonClick?.Invoke(this, EventArgs.Empty); }

        /// <summary>The page header buttons and the selected page's tool strip.</summary>
        public ToolStrip PageHeaderStrip { get { return _headers; } }
        public ToolStrip PageStrip { get { return _body; } }

        /// <summary>Builds the page headers and the selected page's groups again.</summary>
        internal void Rebuild()
        {
            if (_init > 0) return;
            foreach (ToolStripItem t in _headers.Items.Cast<ToolStripItem>().ToList()) t.Dispose();
            _headers.Items.Clear();
            if (ApplicationButtonDropDownControl != null || !string.IsNullOrEmpty(ApplicationButtonText))
            {
                var app = new ToolStripButton(string.IsNullOrEmpty(ApplicationButtonText) ? "File" : ApplicationButtonText);
                app.Click += (s, e) =>
                {
                    ApplicationButtonClick?.Invoke(this, EventArgs.Empty);
                    var menu = ApplicationButtonDropDownControl as PopupMenu;
                    menu?.ShowPopup(_headers.PointToScreen(new Point(app.Bounds.Left, app.Bounds.Bottom)));
                };
                _headers.Items.Add(app);
            }
            var selected = SelectedPage;
            // Pages of categories get ordinary header buttons after the ribbon's own pages, and
            // the category's Text and Color are not shown, whereas the real ribbon marks
            // contextual pages with a colored category caption.
            foreach (var page in VisiblePages)
            {
                var p = page;
                var b = new ToolStripButton(page.Text) { Checked = page == selected, Tag = page };
                b.Click += (s, e) => SelectedPage = p;
                _headers.Items.Add(b);
            }
            foreach (BarItemLink link in PageHeaderItemLinks)
            {
                var t = link.Item.Show(link, false);
                t.Alignment = ToolStripItemAlignment.Right;
                _headers.Items.Add(t);
            }
            foreach (ToolStripItem t in _body.Items.Cast<ToolStripItem>().ToList()) t.Dispose();
            _body.Items.Clear();
            if (selected == null) return;
            // Group captions, glyphs, caption buttons and ItemsLayout are not drawn: each visible
            // group's items are laid flat in the one body strip, with a separator from the
            // previous group, while the real ribbon draws each group as a captioned block.
            foreach (RibbonPageGroup g in selected.Groups)
            {
                if (!g.Visible) continue;
                if (_body.Items.Count > 0) _body.Items.Add(new ToolStripSeparator());
                foreach (BarItemLink link in g.ItemLinks)
                {
                    if (link.BeginGroup) _body.Items.Add(new ToolStripSeparator());
                    _body.Items.Add(link.Item.Show(link, false));
                }
            }
        }
    }

    public enum RibbonMdiMergeStyle { Default, Always, Never, OnlyWhenMaximized }

    public partial class RibbonStatusBar : Control
    {
        readonly StatusStrip _strip = new StatusStrip { Dock = DockStyle.Fill, SizingGrip = false };
        RibbonControl _ribbon;
        public RibbonStatusBar() { Dock = DockStyle.Bottom; Height = 24; Controls.Add(_strip); ItemLinks.CollectionChanged += (s, e) => Rebuild(); }
        public RibbonControl Ribbon { get { return _ribbon; } set { _ribbon = value; if (value != null) value.StatusBar = this; Rebuild(); } }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public void Rebuild() { LinkRenderer.Fill(_strip.Items, ItemLinks, false); }
    }

    public partial class RibbonForm : XtraForm
    {
        public RibbonForm() { }
        /// <summary>
        /// Ribbon and StatusBar are plain properties here that neither add the controls to the form
        /// nor change its title bar, unlike the real RibbonForm, which draws its assigned ribbon in
        /// the caption area.
        /// </summary>
        public RibbonControl Ribbon { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        public bool AllowDisplayRibbon { get; set; } = true;
        public DefaultBoolean AllowFormGlass { get; set; }
    }

    public partial class ApplicationMenu : PopupMenu
    {
        public ApplicationMenu() { }
        public ApplicationMenu(IContainer container) : base(container) { }
        /// <summary>
        /// ShowRightPane, RightPaneWidth and the two pane containers are only stored and never
        /// shown, unlike the real ApplicationMenu, which displays the right and bottom panes beside
        /// its items.
        /// </summary>
        public bool ShowRightPane { get; set; }
        public int RightPaneWidth { get; set; }
        public Control RightPaneControlContainer { get; set; }
        public Control BottomPaneControlContainer { get; set; }
    }
}
