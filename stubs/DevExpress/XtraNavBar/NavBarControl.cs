// Stand-in for DevExpress.XtraNavBar: NavBarControl stacks its groups (a header button each, then the group's control
// container or its item links as link labels); in navigation-pane view only the active group's content is shown.
// A link click raises LinkClicked/LinkPressed on the item and on the control.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraNavBar
{
    public enum NavBarGroupStyle { Default, SmallIconsText, LargeIconsText, SmallIconsList, LargeIconsList, ControlContainer }
    [Flags] public enum NavBarDragDrop { Default = 0, None = 1, AllowDrag = 2, AllowDrop = 4, AllowOuterDrop = 8 }
    public enum NavBarViewKind { Default, ExplorerBar, SideBar, NavigationPane }
    public enum LinkSelectionModeType { None, OneInGroup, OneInControl, OneInGroupAndAllowAutoSelect }

    public partial class NavBarLinkEventArgs : EventArgs
    {
        public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; }
        public NavBarItemLink Link { get; }
    }
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);

    public partial class NavBarGroupEventArgs : EventArgs
    {
        public NavBarGroupEventArgs(NavBarGroup group) { Group = group; }
        public NavBarGroup Group { get; }
    }
    public delegate void NavBarGroupEventHandler(object sender, NavBarGroupEventArgs e);

    public abstract partial class NavElement : Component
    {
        string _caption = "";
        bool _visible = true;
        public string Name { get; set; }
        public object Tag { get; set; }
        public string Hint { get; set; }
        /// <summary>
        /// In this stub Hint and SuperTip are only stored and never shown, while DevExpress
        /// displays them as tooltips.
        /// </summary>
        public SuperToolTip SuperTip { get; set; }
        public virtual string Caption { get { return _caption; } set { _caption = value ?? ""; Changed(); } }
        public bool Visible { get { return _visible; } set { _visible = value; Changed(); } }
        public Image SmallImage { get; set; }
        public Image LargeImage { get; set; }
        public int SmallImageIndex { get; set; } = -1;
        public int LargeImageIndex { get; set; } = -1;
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public NavBarControl NavBar { get; internal set; }
        protected void Changed() { NavBar?.Rebuild(); }
        public override string ToString() { return Caption; }
    }

    public partial class NavBarItem : NavElement
    {
        bool _enabled = true;
        public NavBarItem() { }
        public NavBarItem(string caption) { Caption = caption; }
        public bool Enabled { get { return _enabled; } set { _enabled = value; Changed(); } }
        public bool CanDrag { get; set; } = true;
        public event NavBarLinkEventHandler LinkClicked;
        public event NavBarLinkEventHandler LinkPressed;
        internal void RaiseLinkPressed(NavBarLinkEventArgs e) { LinkPressed?.Invoke(this, e); }
        internal void RaiseLinkClicked(NavBarLinkEventArgs e) { LinkClicked?.Invoke(this, e); }
    }

    public partial class NavBarItemLink
    {
        public NavBarItemLink(NavBarItem item) { Item = item; }
        public NavBarItem Item { get; }
        public NavBarGroup Group { get; internal set; }
        public string Caption { get { return Item.Caption; } }
        public bool Visible { get { return Item.Visible; } }
        public bool Enabled { get { return Item.Enabled; } }
        public NavBarControl NavBar { get { return Group?.NavBar; } }

        /// <summary>Clicks the link: raises LinkPressed and LinkClicked on the item, then on the nav bar.</summary>
        public void PerformClick()
        {
            if (!Item.Enabled) return;
            var e = new NavBarLinkEventArgs(this);
            Item.RaiseLinkPressed(e);
            NavBar?.RaiseLinkPressed(e);
            Item.RaiseLinkClicked(e);
            NavBar?.RaiseLinkClicked(e);
        }
    }

    public partial class NavLinkCollection : CollectionBase
    {
        readonly NavBarGroup _group;
        public NavLinkCollection(NavBarGroup group) { _group = group; }
        public NavBarItemLink this[int index] { get { return (NavBarItemLink)List[index]; } }
        public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item); List.Add(l); return l; }
        public int Add(NavBarItemLink link) { return List.Add(link); }
        public void AddRange(NavBarItemLink[] links) { foreach (var l in links) List.Add(l); }
        public void Remove(NavBarItemLink link) { List.Remove(link); }
        public int IndexOf(NavBarItemLink link) { return List.IndexOf(link); }
        protected override void OnInsertComplete(int index, object value)
        {
            var l = (NavBarItemLink)value;
            l.Group = _group;
            if (_group.NavBar != null && !_group.NavBar.Items.Contains(l.Item)) _group.NavBar.Items.Add(l.Item);
            _group.NavBar?.Rebuild();
        }
        protected override void OnRemoveComplete(int index, object value) { _group.NavBar?.Rebuild(); }
    }

    public partial class NavBarGroupControlContainer : ContainerControl
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public NavBarGroup OwnerGroup { get; internal set; }
    }

    public partial class NavBarGroup : NavElement
    {
        bool _expanded;
        public NavBarGroup() { ItemLinks = new NavLinkCollection(this); }
        public NavBarGroup(string caption) : this() { Caption = caption; }
        public NavLinkCollection ItemLinks { get; }
        public NavBarGroupStyle GroupStyle { get; set; }
        NavBarGroupControlContainer _container;
        public NavBarGroupControlContainer ControlContainer { get { return _container; } set { _container = value; if (value != null) value.OwnerGroup = this; Changed(); } }
        public int GroupClientHeight { get; set; } = 100;
        public bool UseSmallImage { get; set; } = true;
        public bool Expanded
        {
            get { return _expanded; }
            set
            {
                if (_expanded == value) return;
                _expanded = value;
                Changed();
                if (NavBar != null) { if (value) NavBar.RaiseGroupExpanded(this); else NavBar.RaiseGroupCollapsed(this); }
            }
        }
        public NavBarItemLink AddItem() { var i = new NavBarItem(); return ItemLinks.Add(i); }
    }

    public partial class NavGroupCollection : CollectionBase
    {
        readonly NavBarControl _owner;
        public NavGroupCollection(NavBarControl owner) { _owner = owner; }
        public NavBarGroup this[int index] { get { return (NavBarGroup)List[index]; } }
        public NavBarGroup this[string name] { get { foreach (NavBarGroup g in List) if (g.Name == name) return g; foreach (NavBarGroup g in List) if (g.Caption == name) return g; return null; } }
        public int Add(NavBarGroup group) { return List.Add(group); }
        public NavBarGroup Add() { var g = new NavBarGroup(); List.Add(g); return g; }
        public void AddRange(NavBarGroup[] groups) { foreach (var g in groups) List.Add(g); }
        public void Remove(NavBarGroup group) { List.Remove(group); }
        public int IndexOf(NavBarGroup group) { return List.IndexOf(group); }
        public bool Contains(NavBarGroup group) { return List.Contains(group); }
        protected override void OnInsertComplete(int index, object value)
        {
            var g = (NavBarGroup)value;
            g.NavBar = _owner;
            foreach (NavBarItemLink l in g.ItemLinks) { l.Item.NavBar = _owner; if (!_owner.Items.Contains(l.Item)) _owner.Items.Add(l.Item); }
            _owner.Rebuild();
        }
        protected override void OnRemoveComplete(int index, object value) { _owner.Rebuild(); }
    }

    public partial class NavItemCollection : CollectionBase
    {
        readonly NavBarControl _owner;
        public NavItemCollection(NavBarControl owner) { _owner = owner; }
        public NavBarItem this[int index] { get { return (NavBarItem)List[index]; } }
        public NavBarItem this[string name] { get { foreach (NavBarItem i in List) if (i.Name == name) return i; return null; } }
        public int Add(NavBarItem item) { return List.Contains(item) ? List.IndexOf(item) : List.Add(item); }
        public NavBarItem Add() { var i = new NavBarItem(); Add(i); return i; }
        public void AddRange(NavBarItem[] items) { foreach (var i in items) Add(i); }
        public bool Contains(NavBarItem item) { return List.Contains(item); }
        protected override void OnInsertComplete(int index, object value) { ((NavBarItem)value).NavBar = _owner; }
    }

    public partial class OptionsNavPane
    {
        public int ExpandedWidth { get; set; } = 200;
        /// <summary>
        /// In this stub these pane options are only stored: no overflow panel, expand button or
        /// splitter is ever built. The DevExpress navigation pane shows those parts as these flags
        /// set.
        /// </summary>
        public bool ShowOverflowPanel { get; set; } = true;
        public bool ShowExpandButton { get; set; } = true;
        public bool ShowSplitter { get; set; } = true;
        public bool AllowOptionsMenuItem { get; set; }
        public NavPaneState NavPaneState { get; set; }
    }
    public enum NavPaneState { Expanded, Collapsed }

    public partial class NavBarControl : Control, ISupportInitialize
    {
        readonly Panel _content = new Panel { Dock = DockStyle.Fill, AutoScroll = true };
        readonly Panel _headers = new Panel { Dock = DockStyle.Bottom, AutoSize = true };
        NavBarGroup _active;
        int _init;
        bool _building;

        public NavBarControl()
        {
            Groups = new NavGroupCollection(this);
            Items = new NavItemCollection(this);
            base.Controls.Add(_content);
            base.Controls.Add(_headers);
            Width = 200;
        }

        public NavGroupCollection Groups { get; }
        public NavItemCollection Items { get; }
        public OptionsNavPane OptionsNavPane { get; } = new OptionsNavPane();
        public ViewInfo.BaseViewInfoRegistrator View { get; set; }
        public NavBarViewKind PaintStyleKind { get; set; }
        /// <summary>
        /// In this stub, PaintStyleName, DragDropFlags, LinkSelectionMode, SmallImages,
        /// LargeImages, NavigationPaneGroupClientHeight, ToolTipController, LookAndFeel and
        /// Appearance are only stored and never read. DevExpress applies them to painting and
        /// behaviour, and View here only picks navigation-pane layout by its type.
        /// </summary>
        public string PaintStyleName { get; set; }
        public NavBarDragDrop DragDropFlags { get; set; }
        public LinkSelectionModeType LinkSelectionMode { get; set; }
        public object SmallImages { get; set; }
        public object LargeImages { get; set; }
        public int NavigationPaneGroupClientHeight { get; set; }
        public bool StoreDefaultPaintStyleName { get; set; }
        public bool AllowSelectedLink { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public NavBarAppearances Appearance { get; } = new NavBarAppearances();

        public event NavBarLinkEventHandler LinkClicked;
        public event NavBarLinkEventHandler LinkPressed;
        public event NavBarGroupEventHandler GroupExpanded;
        public event NavBarGroupEventHandler GroupCollapsed;
        public event NavBarGroupEventHandler ActiveGroupChanged;
        internal void RaiseLinkClicked(NavBarLinkEventArgs e) { LinkClicked?.Invoke(this, e); }
        internal void RaiseLinkPressed(NavBarLinkEventArgs e) { LinkPressed?.Invoke(this, e); }
        internal void RaiseGroupExpanded(NavBarGroup g) { GroupExpanded?.Invoke(this, new NavBarGroupEventArgs(g)); }
        internal void RaiseGroupCollapsed(NavBarGroup g) { GroupCollapsed?.Invoke(this, new NavBarGroupEventArgs(g)); }

        /// <summary>What is under a point of the control: a group caption, a link, or nothing.</summary>
        public NavBarHitInfo CalcHitInfo(Point point)
        {
            // This stub finds a hit only by walking the child controls under the point, so it
            // reports only GroupCaption (a header button tagged with a group), Link (a link label
            // tagged with a link), GroupClient (a control container with nothing under the point)
            // or None. DevExpress works out hit info from its own drawn layout and can also report
            // values such as NavigationPaneHeader or UpButton.
            var hit = IsNavigationPane ? new NavBarNavigationPaneHitInfo() : new NavBarHitInfo();
            var c = GetChildAtPoint(point);
            while (c != null)
            {
                var p = c.PointToClient(PointToScreen(point));
                if (c.Tag is NavBarGroup) { hit.HitTest = NavBarHitTest.GroupCaption; hit.Group = (NavBarGroup)c.Tag; return hit; }
                if (c.Tag is NavBarItemLink) { hit.HitTest = NavBarHitTest.Link; hit.Link = (NavBarItemLink)c.Tag; hit.Group = hit.Link.Group; return hit; }
                var next = c.GetChildAtPoint(p);
                if (next == null && c is NavBarGroupControlContainer) { hit.HitTest = NavBarHitTest.GroupClient; hit.Group = ((NavBarGroupControlContainer)c).OwnerGroup; return hit; }
                c = next;
            }
            return hit;
        }

        internal ViewInfo.NavigationPaneViewInfo ViewInfo { get; } = new ViewInfo.NavigationPaneViewInfo();

        bool IsNavigationPane { get { return View is ViewInfo.NavigationPaneViewInfoRegistrator || PaintStyleKind == NavBarViewKind.NavigationPane; } }

        public NavBarGroup ActiveGroup
        {
            get { return _active ?? (Groups.Count > 0 ? Groups[0] : null); }
            set
            {
                if (_active == value) return;
                _active = value;
                Rebuild();
                ActiveGroupChanged?.Invoke(this, new NavBarGroupEventArgs(value));
            }
        }

        public void BeginInit() { _init++; }
        public void EndInit() { if (_init > 0) _init--; Rebuild(); }
        public void BeginUpdate() { _init++; }
        public void EndUpdate() { EndInit(); }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NavBarGroupControlContainer) { e.Control.Visible = false; if (!_building) Rebuild(); }
        }

        /// <summary>Lays out the group headers and the shown groups' contents again.</summary>
        internal void Rebuild()
        {
            // DevExpress draws its groups and links itself. This stub instead disposes and
            // recreates a WinForms Button per visible group and a LinkLabel per visible link on
            // every change, moving a shown group's control container back onto the control and
            // hiding it instead of disposing it.
            if (_init > 0 || _building) return;
            _building = true;
            SuspendLayout();
            try
            {
                foreach (Control c in _content.Controls.Cast<Control>().ToList())
                    if (c is NavBarGroupControlContainer) { c.Visible = false; base.Controls.Add(c); } else c.Dispose();
                _content.Controls.Clear();
                foreach (Control c in _headers.Controls.Cast<Control>().ToList()) c.Dispose();
                _headers.Controls.Clear();
                var active = ActiveGroup;
                bool pane = IsNavigationPane;
                var order = Groups.Cast<NavBarGroup>().Where(g => g.Visible).ToList();
                foreach (var g in Enumerable.Reverse(order))
                {
                    var group = g;
                    bool shown = pane ? g == active : g.Expanded;
                    var header = new Button { Text = g.Caption, Dock = DockStyle.Top, Height = 24, TextAlign = ContentAlignment.MiddleLeft, Image = g.SmallImage, ImageAlign = ContentAlignment.MiddleLeft, TextImageRelation = TextImageRelation.ImageBeforeText, Tag = g };
                    header.Click += (s, e) => { if (pane) ActiveGroup = group; else { group.Expanded = !group.Expanded; ActiveGroup = group; } };
                    Control body = null;
                    if (shown)
                    {
                        if (g.GroupStyle == NavBarGroupStyle.ControlContainer && g.ControlContainer != null)
                        {
                            body = g.ControlContainer;
                            body.Visible = true;
                            body.Dock = pane ? DockStyle.Fill : DockStyle.Top;
                            if (!pane) body.Height = g.GroupClientHeight;
                        }
                        else
                        {
                            var list = new FlowLayoutPanel { FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true, Dock = pane ? DockStyle.Fill : DockStyle.Top };
                            foreach (NavBarItemLink l in g.ItemLinks)
                            {
                                if (!l.Visible) continue;
                                var link = l;
                                var ll = new LinkLabel { Text = l.Caption, AutoSize = true, Enabled = l.Enabled, Tag = l };
                                ll.LinkClicked += (s, e) => link.PerformClick();
                                list.Controls.Add(ll);
                            }
                            if (!pane) list.Height = Math.Max(24, list.Controls.Count * 22);
                            body = list;
                        }
                    }
                    if (pane)
                    {
                        _headers.Controls.Add(header);
                        if (body != null) _content.Controls.Add(body);
                    }
                    else
                    {
                        if (body != null) _content.Controls.Add(body);
                        _content.Controls.Add(header);
                    }
                }
                if (pane && active != null)
                    _content.Controls.Add(new Label { Text = active.Caption, Dock = DockStyle.Top, Height = 22, Font = new Font(Font, FontStyle.Bold), TextAlign = ContentAlignment.MiddleLeft });
            }
            finally
            {
                ResumeLayout();
                _building = false;
            }
        }
    }

    public enum NavBarHitTest { None, GroupCaption, GroupClient, Link, LinkImage, LinkCaption, UpButton, DownButton, NavigationPaneHeader, NavigationPaneOverflowPanel, NavigationPaneOverflowPanelButton }

    public partial class NavBarHitInfo
    {
        public NavBarHitTest HitTest { get; internal set; }
        public NavBarGroup Group { get; internal set; }
        public NavBarItemLink Link { get; internal set; }
        public bool InGroupCaption { get { return HitTest == NavBarHitTest.GroupCaption; } }
        public bool InLink { get { return HitTest == NavBarHitTest.Link; } }
    }

    public partial class NavBarNavigationPaneHitInfo : NavBarHitInfo
    {
        /// <summary>The overflow panel button under the point (this nav bar shows every group header, so it has none).</summary>
        public int OverflowPanelButtonIndex { get; internal set; } = -1;
    }

    public partial class NavBarAppearances
    {
        public AppearanceObject Background { get; } = new AppearanceObject();
        public AppearanceObject GroupHeader { get; } = new AppearanceObject();
        public AppearanceObject Item { get; } = new AppearanceObject();
        public AppearanceObject ItemHotTracked { get; } = new AppearanceObject();
        public AppearanceObject NavigationPaneHeader { get; } = new AppearanceObject();
    }
}

namespace DevExpress.XtraNavBar.ViewInfo
{
    public partial class BaseViewInfoRegistrator { }
    public partial class NavigationPaneViewInfoRegistrator : BaseViewInfoRegistrator { }

    public partial class NavigationPaneOverflowPanelObjectInfo
    {
        public string HintText { get; set; }
        public NavBarGroup Group { get; set; }
    }

    public partial class NavigationPaneOverflowPanelInfo
    {
        public System.Collections.Generic.List<NavigationPaneOverflowPanelObjectInfo> Buttons { get; } = new System.Collections.Generic.List<NavigationPaneOverflowPanelObjectInfo>();
    }

    public partial class NavigationPaneViewInfo
    {
        public NavigationPaneOverflowPanelInfo OverflowInfo { get; } = new NavigationPaneOverflowPanelInfo();
    }
    public partial class SkinNavigationPaneViewInfoRegistrator : NavigationPaneViewInfoRegistrator { }
    public partial class ExplorerBarViewInfoRegistrator : BaseViewInfoRegistrator { }
    public partial class SkinExplorerBarViewInfoRegistrator : ExplorerBarViewInfoRegistrator { }
}
