// Stand-in for DevExpress.XtraTab (XtraTabControl, XtraTabPage) and DevExpress.XtraTabbedMdi (XtraTabbedMdiManager):
// a TabControl whose pages can be hidden (PageVisible) and whose selection raises SelectedPageChanging/Changed;
// the MDI manager keeps one page per MDI child of its form.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public enum TabHeaderLocation { Top, Bottom, Left, Right }
    public enum TabOrientation { Default, Horizontal, Vertical }
    public enum ClosePageButtonShowMode { Default, InActiveTabPageHeader, InAllTabPageHeaders, InTabControlHeader, InAllTabPagesAndTabControlHeader, InActiveTabPageAndTabControlHeader, InActiveTabPageHeaderAndOnMouseHover, InAllTabPagesAndOnMouseHover }
    [Flags] public enum TabButtonShowMode { Default = 0, Always = 1, Never = 2, WhenNeeded = 4 }
    [Flags] public enum TabButtons { None = 0, Prev = 1, Next = 2, Close = 4, Default = 8 }

    public partial class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; }
        public XtraTabPage Page { get; }
    }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public partial class TabPageChangingEventArgs : TabPageChangedEventArgs
    {
        public TabPageChangingEventArgs(XtraTabPage prevPage, XtraTabPage page) : base(prevPage, page) { }
        public bool Cancel { get; set; }
    }
    public delegate void TabPageChangingEventHandler(object sender, TabPageChangingEventArgs e);

    public partial class PageAppearance
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject HeaderActive { get; } = new AppearanceObject();
        public AppearanceObject PageClient { get; } = new AppearanceObject();
        public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject();
        public AppearanceObject HeaderDisabled { get; } = new AppearanceObject();
    }

    public partial class XtraTabPage : TabPage
    {
        bool _visible = true;
        public XtraTabPage() { }
        public XtraTabPage(string text) : base(text) { }
        public PageAppearance Appearance { get; } = new PageAppearance();
        /// <summary>
        /// Not drawn on the header here, while DevExpress shows the page image next to its caption.
        /// </summary>
        public Image Image { get; set; }
        public TabPageImageOptions ImageOptions { get; } = new TabPageImageOptions();
        public string Tooltip { get { return ToolTipText; } set { ToolTipText = value; } }
        public SuperToolTip SuperTip { get; set; }
        public bool PageEnabled { get { return Enabled; } set { Enabled = value; } }
        /// <summary>
        /// ShowCloseButton and TabPageWidth are only stored: this stub draws no close button on a
        /// page and keeps the base header width.
        /// </summary>
        public DefaultBoolean ShowCloseButton { get; set; }
        public int TabPageWidth { get; set; }
        internal XtraTabControl OwnerTab;
        public XtraTabControl TabControl { get { return OwnerTab; } }
        public bool PageVisible
        {
            get { return _visible; }
            set { if (_visible == value) return; _visible = value; OwnerTab?.ShowPages(); }
        }
    }

    public partial class TabPageImageOptions
    {
        public Image Image { get; set; }
        public int ImageIndex { get; set; } = -1;
    }

    /// <summary>All pages of an XtraTabControl, shown or hidden.</summary>
    public partial class XtraTabPageCollection : IEnumerable
    {
        readonly XtraTabControl _owner;
        internal XtraTabPageCollection(XtraTabControl owner) { _owner = owner; }
        public int Count { get { return _owner.AllPages.Count; } }
        public XtraTabPage this[int index] { get { return _owner.AllPages[index]; } }
        public XtraTabPage FindByName(string name) { return _owner.AllPages.FirstOrDefault(p => p.Name == name); }
        public XtraTabPage Add() { var p = new XtraTabPage(); Add(p); return p; }
        public XtraTabPage Add(string text) { var p = new XtraTabPage(text); Add(p); return p; }
        public void Add(XtraTabPage page) { _owner.AddPage(page); }
        public void AddRange(XtraTabPage[] pages) { foreach (var p in pages) Add(p); }
        public void Insert(int index, XtraTabPage page) { _owner.AddPage(page, index); }
        public void Remove(XtraTabPage page) { _owner.RemovePage(page); }
        public void Clear() { foreach (var p in _owner.AllPages.ToList()) _owner.RemovePage(p); }
        public bool Contains(XtraTabPage page) { return _owner.AllPages.Contains(page); }
        public int IndexOf(XtraTabPage page) { return _owner.AllPages.IndexOf(page); }
        public IEnumerator GetEnumerator() { return _owner.AllPages.ToList().GetEnumerator(); }
    }

    public partial class XtraTabControl : TabControl, ISupportInitialize
    {
        internal readonly List<XtraTabPage> AllPages = new List<XtraTabPage>();
        XtraTabPage _last;
        bool _showing;

        public XtraTabControl() { TabPages = new XtraTabPageCollection(this); }
        public new XtraTabPageCollection TabPages { get; }
        public PageAppearance AppearancePage { get; } = new PageAppearance();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public TabHeaderLocation HeaderLocation
        {
            get { return Alignment == TabAlignment.Bottom ? TabHeaderLocation.Bottom : Alignment == TabAlignment.Left ? TabHeaderLocation.Left : Alignment == TabAlignment.Right ? TabHeaderLocation.Right : TabHeaderLocation.Top; }
            set { Alignment = value == TabHeaderLocation.Bottom ? TabAlignment.Bottom : value == TabHeaderLocation.Left ? TabAlignment.Left : value == TabHeaderLocation.Right ? TabAlignment.Right : TabAlignment.Top; }
        }
        public TabOrientation HeaderOrientation { get; set; }
        public DefaultBoolean HeaderAutoFill { get; set; }
        /// <summary>
        /// Only stored, so headers stay visible even when this is False, unlike DevExpress, which
        /// hides the tab header.
        /// </summary>
        public DefaultBoolean ShowTabHeader { get; set; }
        /// <summary>
        /// A single-line control reads back as Default, so a False that was set returns Default
        /// here, while DevExpress returns the value that was set.
        /// </summary>
        public new DefaultBoolean Multiline { get { return base.Multiline ? DefaultBoolean.True : DefaultBoolean.Default; } set { base.Multiline = value == DefaultBoolean.True; } }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStylePage { get; set; }
        public ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }
        public TabButtonShowMode HeaderButtonsShowMode { get; set; }
        public TabButtons HeaderButtons { get; set; }
        public object Images { get; set; }
        public event TabPageChangedEventHandler SelectedPageChanged;
        public event TabPageChangingEventHandler SelectedPageChanging;
        /// <summary>
        /// Never raised in this stub, since no close button is drawn, while DevExpress raises it
        /// when the header close button is clicked.
        /// </summary>
        public event EventHandler CloseButtonClick;

        public void BeginInit() { }
        public void EndInit() { }

        public XtraTabPage SelectedTabPage
        {
            get { return base.SelectedTab as XtraTabPage; }
            set { if (value != null && value.PageVisible && base.TabPages.Contains(value)) base.SelectedTab = value; }
        }

        /// <summary>The index among all pages (hidden ones included).</summary>
        public int SelectedTabPageIndex
        {
            get { return SelectedTabPage == null ? -1 : AllPages.IndexOf(SelectedTabPage); }
            set { if (value >= 0 && value < AllPages.Count) SelectedTabPage = AllPages[value]; }
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            var p = e.Control as XtraTabPage;
            if (p != null && !AllPages.Contains(p)) { AllPages.Add(p); p.OwnerTab = this; }
            if (_last == null) _last = SelectedTabPage;
        }

        internal void AddPage(XtraTabPage page, int index = -1)
        {
            if (AllPages.Contains(page)) return;
            page.OwnerTab = this;
            if (index < 0 || index > AllPages.Count) AllPages.Add(page); else AllPages.Insert(index, page);
            ShowPages();
        }

        internal void RemovePage(XtraTabPage page)
        {
            AllPages.Remove(page);
            base.TabPages.Remove(page);
            page.OwnerTab = null;
        }

        /// <summary>Shows the visible pages, in order.</summary>
        internal void ShowPages()
        {
            var selected = SelectedTabPage;
            _showing = true;
            try
            {
                var visible = AllPages.Where(p => p.PageVisible).ToList();
                for (int i = base.TabPages.Count - 1; i >= 0; i--) if (!visible.Contains(base.TabPages[i])) base.TabPages.RemoveAt(i);
                for (int i = 0; i < visible.Count; i++)
                {
                    int at = base.TabPages.IndexOf(visible[i]);
                    if (at == i) continue;
                    if (at >= 0) base.TabPages.Remove(visible[i]);
                    base.TabPages.Insert(i, visible[i]);
                }
                if (selected != null && selected.PageVisible) base.SelectedTab = selected;
            }
            finally { _showing = false; }
            RaiseChanged();
        }

        protected override void OnSelecting(TabControlCancelEventArgs e)
        {
            base.OnSelecting(e);
            if (_showing || e.Cancel) return;
            var changing = new TabPageChangingEventArgs(_last, e.TabPage as XtraTabPage);
            SelectedPageChanging?.Invoke(this, changing);
            e.Cancel = changing.Cancel;
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            RaiseChanged();
        }

        void RaiseChanged()
        {
            var now = SelectedTabPage;
            if (now == _last) return;
            var prev = _last;
            _last = now;
            SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(prev, now));
        }
    }
}

namespace DevExpress.XtraTab.Buttons
{
    public partial class CustomHeaderButton
    {
        public CustomHeaderButton() { }
        public string Caption { get; set; }
        public Image Image { get; set; }
        public string ToolTip { get; set; }
        public object Tag { get; set; }
        public bool Visible { get; set; } = true;
    }
}

namespace DevExpress.XtraTabbedMdi
{
    public partial class XtraMdiTabPage
    {
        public XtraMdiTabPage(Form child) { MdiChild = child; }
        public Form MdiChild { get; }
        public string Text { get { return MdiChild.Text; } set { MdiChild.Text = value; } }
        public Image Image { get; set; }
        /// <summary>
        /// Only stored: setting it false neither hides the child nor a header here.
        /// </summary>
        public bool PageVisible { get; set; } = true;
        public bool PageEnabled { get; set; } = true;
        public string Tooltip { get; set; }
        public DevExpress.XtraTab.PageAppearance Appearance { get; } = new DevExpress.XtraTab.PageAppearance();
    }

    public partial class XtraMdiTabPageCollection : IEnumerable
    {
        internal readonly List<XtraMdiTabPage> Items = new List<XtraMdiTabPage>();
        public int Count { get { return Items.Count; } }
        public XtraMdiTabPage this[int index] { get { return Items[index]; } }
        public XtraMdiTabPage this[Form child] { get { return Items.FirstOrDefault(p => p.MdiChild == child); } }
        public IEnumerator GetEnumerator() { return Items.ToList().GetEnumerator(); }
    }

    public partial class MdiTabPageEventArgs : EventArgs
    {
        public MdiTabPageEventArgs(XtraMdiTabPage page) { Page = page; }
        public XtraMdiTabPage Page { get; }
    }
    public delegate void MdiTabPageEventHandler(object sender, MdiTabPageEventArgs e);

    /// <summary>Keeps a page for each MDI child of its form; raises PageAdded/PageRemoved/SelectedPageChanged.</summary>
    public partial class XtraTabbedMdiManager : Component, ISupportInitialize
    {
        Form _parent;
        XtraMdiTabPage _selected;
        public XtraTabbedMdiManager() { }
        public XtraTabbedMdiManager(IContainer container) { container?.Add(this); }
        public XtraMdiTabPageCollection Pages { get; } = new XtraMdiTabPageCollection();
        public DevExpress.XtraBars.BarAndDockingController Controller { get; set; }
        public DevExpress.XtraTab.ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }
        public DevExpress.XtraTab.TabButtonShowMode HeaderButtonsShowMode { get; set; }
        public DevExpress.XtraTab.TabButtons HeaderButtons { get; set; }
        /// <summary>
        /// Only stored: tabs never float in this stub, while DevExpress lets a tab float when it is
        /// double-clicked or dragged out.
        /// </summary>
        public DefaultBoolean FloatOnDoubleClick { get; set; }
        public DefaultBoolean FloatOnDrag { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public PageAppearanceBag AppearancePage { get; } = new PageAppearanceBag();
        public event MdiTabPageEventHandler PageAdded;
        public event MdiTabPageEventHandler PageRemoved;
        public event EventHandler SelectedPageChanged;

        /// <summary>
        /// Pages appear only once MdiChildActivate fires, which then tracks every current child,
        /// and no tab header is drawn for them, unlike DevExpress, which shows a tab for each MDI
        /// child.
        /// </summary>
        public Form MdiParent
        {
            get { return _parent; }
            set
            {
                _parent = value;
                if (_parent != null) { _parent.MdiChildActivate += OnChildActivate; }
            }
        }

        public XtraMdiTabPage SelectedPage
        {
            get { return _selected; }
            set { if (value != null) value.MdiChild.Activate(); }
        }


        void OnChildActivate(object sender, EventArgs e)
        {
            foreach (var child in _parent.MdiChildren) Track(child);
            var active = _parent.ActiveMdiChild;
            var page = active == null ? null : Pages[active];
            if (page == _selected) return;
            _selected = page;
            SelectedPageChanged?.Invoke(this, EventArgs.Empty);
        }

        void Track(Form child)
        {
            if (Pages[child] != null) return;
            var page = new XtraMdiTabPage(child);
            Pages.Items.Add(page);
            child.FormClosed += (s, e) =>
            {
                Pages.Items.Remove(page);
                if (_selected == page) { _selected = null; SelectedPageChanged?.Invoke(this, EventArgs.Empty); }
                PageRemoved?.Invoke(this, new MdiTabPageEventArgs(page));
            };
            PageAdded?.Invoke(this, new MdiTabPageEventArgs(page));
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class PageAppearanceBag
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject HeaderActive { get; } = new AppearanceObject();
    }
}
