// Stand-in for DevExpress.XtraBars.BarManager, Bar, BarDockControl, BarSubItem, BarManagerCategory and PopupMenu:
// bars become ToolStrips (the main menu a MenuStrip) in the form's bar dock controls; sub-items and popup menus
// become drop-down menus; clicks raise ItemClick on the item and on the manager.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    [Flags] public enum BarCanDockStyle { None = 0, Floating = 1, Left = 2, Top = 4, Right = 8, Bottom = 16, Standalone = 32, All = 63 }
    public enum AnimationType { Default, System, None, Random, Unfold, Slide, Fade }
    public enum MenuDrawMode { Default, SmallImagesText, LargeImagesText, LargeImagesTextDescription }
    public enum BarMenuMerge { Add, Replace, Remove, MergeItems }
    public enum BarItemLinkAlignment { Default, Left, Right }

    public partial class BarManagerCategory
    {
        public BarManagerCategory() { }
        public BarManagerCategory(string name) { Name = name; Guid = Guid.NewGuid(); }
        public BarManagerCategory(string name, Guid guid) { Name = name; Guid = guid; }
        public string Name { get; set; }
        public string Caption { get { return Name; } }
        public Guid Guid { get; set; }
        public bool Visible { get; set; } = true;
    }

    public partial class BarManagerCategoryCollection : CollectionBase
    {
        public BarManagerCategory this[int index] { get { return (BarManagerCategory)List[index]; } }
        public BarManagerCategory this[string name] { get { foreach (BarManagerCategory c in List) if (c.Name == name) return c; return null; } }
        public int Add(BarManagerCategory category) { return List.Add(category); }
        public BarManagerCategory Add(string name) { var c = new BarManagerCategory(name); List.Add(c); return c; }
        public void AddRange(BarManagerCategory[] categories) { foreach (var c in categories) if (c != null) List.Add(c); }
    }

    public partial class BarItems : CollectionBase
    {
        readonly BarManager _manager;
        public BarItems(BarManager manager) { _manager = manager; }
        public BarItem this[int index] { get { return (BarItem)List[index]; } }
        public BarItem this[string name] { get { foreach (BarItem i in List) if (i.Name == name) return i; return null; } }
        public int Add(BarItem item) { return List.Contains(item) ? List.IndexOf(item) : List.Add(item); }
        public void AddRange(BarItem[] items) { foreach (var i in items) if (i != null) Add(i); }
        public void Remove(BarItem item) { List.Remove(item); }
        public bool Contains(BarItem item) { return List.Contains(item); }
        public int IndexOf(BarItem item) { return List.IndexOf(item); }
        public BarItem FindById(int id) { foreach (BarItem i in List) if (i.Id == id) return i; return null; }
        protected override void OnInsertComplete(int index, object value) { ((BarItem)value).Manager = _manager; }
    }

    public partial class BarOptions
    {
        public bool DrawDragBorder { get; set; } = true;
        public bool UseWholeRow { get; set; }
        public bool MultiLine { get; set; }
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawSizeGrip { get; set; }
        public bool AllowDelete { get; set; }
        public bool DisableClose { get; set; }
        public bool DisableCustomization { get; set; }
        public bool RotateWhenVertical { get; set; } = true;
        public bool Hidden { get; set; }
    }

    public partial class Bar : Component
    {
        ToolStrip _strip;
        bool _visible = true;
        public Bar() { LinksPersistInfo = new LinksInfo(ItemLinks); }
        public Bar(BarManager manager) : this() { manager?.Bars.Add(this); }
        public Bar(BarManager manager, string name) : this(manager) { BarName = name; Text = name; }
        public BarManager Manager { get; internal set; }
        public string BarName { get; set; }
        public string Text { get; set; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public Point FloatLocation { get; set; }
        public Size FloatSize { get; set; }
        public int Offset { get; set; }
        public BarOptions OptionsBar { get; } = new BarOptions();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public LinksInfo LinksPersistInfo { get; }
        public bool Visible { get { return _visible; } set { _visible = value; if (_strip != null) _strip.Visible = value; } }
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public BarItemLink AddItem(BarItem item) { return ItemLinks.Add(item); }
        public void AddItems(BarItem[] items) { ItemLinks.AddRange(items); }
        /// <summary>
        /// Does nothing in this stub, so DockRow and DockCol never affect where the strip goes,
        /// unlike DevExpress, which arranges docked bars by them.
        /// </summary>
        public void ApplyDockRowCol() { }
        public ToolStrip ToolStrip { get { return _strip; } }

        /// <summary>Builds (or rebuilds) this bar's tool strip.</summary>
        internal ToolStrip Build(bool isMainMenu)
        {
            if (_strip == null)
            {
                _strip = isMainMenu ? new MenuStrip() : DockStyle == BarDockStyle.Bottom ? new StatusStrip() : new ToolStrip();
                _strip.Name = BarName ?? "";
                _strip.Visible = _visible;
                ItemLinks.CollectionChanged += (s, e) => LinkRenderer.Fill(_strip.Items, ItemLinks, false);
            }
            LinkRenderer.Fill(_strip.Items, ItemLinks, false);
            return _strip;
        }
    }

    public partial class Bars : CollectionBase
    {
        readonly BarManager _manager;
        public Bars(BarManager manager) { _manager = manager; }
        public Bar this[int index] { get { return (Bar)List[index]; } }
        public Bar this[string name] { get { foreach (Bar b in List) if (b.BarName == name) return b; return null; } }
        public int Add(Bar bar) { return List.Add(bar); }
        public void AddRange(Bar[] bars) { foreach (var b in bars) List.Add(b); }
        protected override void OnInsertComplete(int index, object value) { ((Bar)value).Manager = _manager; }
    }

    public partial class BarDockControl : Panel
    {
        public BarDockControl() { AutoSize = true; AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink; }
        public BarManager Manager { get; set; }
        public BarDockStyle DockStyle { get; set; }
    }

    public partial class BarDockControls : CollectionBase
    {
        public BarDockControl this[int index] { get { return (BarDockControl)List[index]; } }
        public int Add(BarDockControl control) { return List.Add(control); }
    }

    public partial class BarManagerProperties
    {
        public bool AllowCustomization { get; set; }
    }

    public partial class BarManager : Component, ISupportInitialize, DevExpress.Utils.Menu.IDXMenuManager
    {
        readonly List<Control> _hosts = new List<Control>();
        int _init;

        public BarManager() { Bars = new Bars(this); Items = new BarItems(this); }
        public BarManager(IContainer container) : this() { container?.Add(this); }
        public DevExpress.XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; } = new DevExpress.XtraEditors.Repository.RepositoryItemCollection();
        public DevExpress.XtraBars.Docking.DockManager DockManager { get; set; }

        public Bars Bars { get; }
        public virtual BarItems Items { get; }
        public BarManagerCategoryCollection Categories { get; } = new BarManagerCategoryCollection();
        public BarDockControls DockControls { get; } = new BarDockControls();
        public Control Form { get; set; }
        public Bar MainMenu { get; set; }
        public Bar StatusBar { get; set; }
        public object Images { get; set; }
        public object LargeImages { get; set; }
        public int MaxItemId { get; set; }
        public bool AllowCustomization { get; set; }
        public bool AllowQuickCustomization { get; set; }
        public bool AllowShowToolbarsPopup { get; set; }
        public bool AllowMoveBarOnToolbar { get; set; }
        public bool AllowItemAnimatedHighlighting { get; set; }
        public bool ShowFullMenus { get; set; }
        public bool ShowScreenTipsInToolbars { get; set; } = true;
        public bool ShowShortcutInScreenTips { get; set; } = true;
        public bool CloseButtonAffectAllTabs { get; set; }
        public bool TransparentEditors { get; set; }
        public BarAndDockingController Controller { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public bool IsLoading { get { return _init > 0; } }

        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemPress;
        internal protected void RaiseItemClick(ItemClickEventArgs e) { ItemPress?.Invoke(this, e); ItemClick?.Invoke(this, e); }

        public int GetNewItemId() { return MaxItemId++; }
        public void BeginInit() { _init++; }
        public void EndInit() { if (_init > 0) _init--; if (_init == 0) BuildBars(); }
        public void BeginUpdate() { _init++; }
        public void EndUpdate() { EndInit(); }
        public void ForceInitialize() { BuildBars(); }
        public void ForceLinkCreate() { }
        public void SetPopupContextMenu(Control control, PopupMenu menu)
        {
            if (control == null) return;
            if (menu == null) { control.ContextMenuStrip = null; return; }
            var strip = new ContextMenuStrip();
            strip.Opening += (s, e) => { menu.RaiseBeforePopup(e); if (!e.Cancel) menu.FillDropDown(strip.Items); };
            control.ContextMenuStrip = strip;
        }

        /// <summary>Puts each bar's tool strip into the dock control of its side of the form.</summary>
        protected virtual void BuildBars()
        {
            if (Form == null) return;
            foreach (Bar bar in Bars)
            {
                var strip = bar.Build(bar == MainMenu);
                if (strip.Parent != null) continue;
                Control host = null;
                foreach (BarDockControl d in DockControls)
                    if (d.DockStyle == bar.DockStyle || (bar.DockStyle == BarDockStyle.Top && d.Dock == System.Windows.Forms.DockStyle.Top) || (bar.DockStyle == BarDockStyle.Bottom && d.Dock == System.Windows.Forms.DockStyle.Bottom))
                    { host = d; break; }
                if (host == null)
                    foreach (Control c in Form.Controls)
                    {
                        var d = c as BarDockControl;
                        if (d != null && (d.Dock == System.Windows.Forms.DockStyle.Top && bar.DockStyle == BarDockStyle.Top || d.Dock == System.Windows.Forms.DockStyle.Bottom && bar.DockStyle == BarDockStyle.Bottom)) { host = d; break; }
                    }
                if (host == null) host = Form;
                // A bar whose DockStyle is None or Standalone is docked at the top in this stub,
                // and FloatLocation and FloatSize are ignored. DevExpress shows a None bar
                // floating and puts a Standalone bar in its own standalone dock control.
                strip.Dock = bar.DockStyle == BarDockStyle.Bottom ? System.Windows.Forms.DockStyle.Bottom : bar.DockStyle == BarDockStyle.Left ? System.Windows.Forms.DockStyle.Left : bar.DockStyle == BarDockStyle.Right ? System.Windows.Forms.DockStyle.Right : System.Windows.Forms.DockStyle.Top;
                host.Controls.Add(strip);
                if (host == Form) strip.BringToFront();
            }
        }
    }

    public partial class BarAndDockingController : Component, ISupportInitialize
    {
        public BarAndDockingController() { }
        public BarAndDockingController(IContainer container) { container?.Add(this); }
        static BarAndDockingController _default;
        public static BarAndDockingController Default { get { return _default ?? (_default = new BarAndDockingController()); } }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public BarControllerProperties PropertiesBar { get; } = new BarControllerProperties();
        public DockingControllerProperties PropertiesDocking { get; } = new DockingControllerProperties();
        public BarManagerAppearances AppearancesBar { get; } = new BarManagerAppearances();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class BarControllerProperties
    {
        public Size DefaultGlyphSize { get; set; } = new Size(16, 16);
        public Size DefaultLargeGlyphSize { get; set; } = new Size(32, 32);
        public bool AllowLinkLighting { get; set; }
        public AnimationType MenuAnimationType { get; set; }
        public bool SubmenuHasShadow { get; set; } = true;
        public DevExpress.Utils.DefaultBoolean ScaleIcons { get; set; }
        public int LargeIconSize { get; set; }
    }

    public partial class DockingControllerProperties
    {
        public bool ShowCaptionImage { get; set; }
        public DevExpress.Utils.DefaultBoolean ShowCaptionOnMouseHover { get; set; }
    }

    public partial class BarManagerAppearances
    {
        public AppearanceObject ItemsFont { get; } = new AppearanceObject();
        public AppearanceObject MainMenu { get; } = new AppearanceObject();
        public AppearanceObject StatusBar { get; } = new AppearanceObject();
        public AppearanceObject Bar { get; } = new AppearanceObject();
    }

    /// <summary>Items that hold a list of links shown as a drop-down (BarSubItem, BarLinkContainerItem).</summary>
    public partial class BarLinkContainerItem : BarItem
    {
        public BarLinkContainerItem() { LinksPersistInfo = new LinksInfo(ItemLinks); }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public LinksInfo LinksPersistInfo { get; }
        public BarItemLink AddItem(BarItem item) { return ItemLinks.Add(item); }
        public void AddItems(BarItem[] items) { ItemLinks.AddRange(items); }
        public void ClearLinks() { ItemLinks.Clear(); }
        public event EventHandler Popup;
        public event EventHandler CloseUp;
        public event EventHandler GetItemData;

        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var d = inMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
            d.DropDownItems.Add(new ToolStripMenuItem());
            d.DropDownOpening += (s, e) =>
            {
                GetItemData?.Invoke(this, EventArgs.Empty);
                Popup?.Invoke(this, EventArgs.Empty);
                LinkRenderer.Fill(d.DropDownItems, ItemLinks, true);
            };
            d.DropDownClosed += (s, e) => CloseUp?.Invoke(this, EventArgs.Empty);
            d.Click += (s, e) => PerformClick(link);
            return d;
        }
    }

    public partial class BarSubItem : BarLinkContainerItem
    {
        public BarSubItem() { }
        public BarSubItem(BarManager manager, string caption) { Caption = caption; manager?.Items.Add(this); }
        public BarMenuAppearance MenuAppearance { get; } = new BarMenuAppearance();
        public bool AllowDrawArrow { get; set; }
        public BarMenuMerge MergeType { get; set; }
        public MenuDrawMode MenuDrawMode { get; set; }
        public DefaultBoolean ShowNavigationHeader { get; set; }
    }

    public partial class BarMenuAppearance
    {
        public AppearanceObject HeaderItemAppearance { get; } = new AppearanceObject();
        public AppearanceObject SideStrip { get; } = new AppearanceObject();
        public AppearanceObject Menu { get; } = new AppearanceObject();
    }

    public partial class PopupControl : Component
    {
        public BarManager Manager { get; set; }
        public event CancelEventHandler BeforePopup;
        public event EventHandler Popup;
        public event EventHandler CloseUp;
        internal void RaiseBeforePopup(CancelEventArgs e) { BeforePopup?.Invoke(this, e); }
        protected void RaisePopup() { Popup?.Invoke(this, EventArgs.Empty); }
        protected void RaiseCloseUp() { CloseUp?.Invoke(this, EventArgs.Empty); }
    }

    public partial class PopupMenuBase : PopupControl, ISupportInitialize
    {
        public PopupMenuBase() { LinksPersistInfo = new LinksInfo(ItemLinks); }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public LinksInfo LinksPersistInfo { get; }
        public BarMenuAppearance MenuAppearance { get; } = new BarMenuAppearance();
        public string MenuCaption { get; set; }
        public bool ShowCaption { get; set; }
        public BarItemLink AddItem(BarItem item) { return ItemLinks.Add(item); }
        public void AddItems(BarItem[] items) { ItemLinks.AddRange(items); }
        public void ClearLinks() { ItemLinks.Clear(); }
        public virtual void BeginInit() { }
        public virtual void EndInit() { }
        internal void FillDropDown(ToolStripItemCollection items) { LinkRenderer.Fill(items, ItemLinks, true); }
    }

    /// <summary>A context menu of bar items, shown where the code asks.</summary>
    public partial class PopupMenu : PopupMenuBase
    {
        ContextMenuStrip _strip;
        public PopupMenu() { }
        public PopupMenu(IContainer container) { container?.Add(this); }
        public PopupMenu(BarManager manager) { Manager = manager; }
        public string Name { get; set; }
        public DevExpress.XtraBars.Ribbon.RibbonControl Ribbon { get; set; }
        public bool Visible { get { return _strip != null && _strip.Visible; } }
        public bool Opened { get { return Visible; } }

        public void ShowPopup(Point screenPoint) { ShowPopup(Manager, screenPoint); }
        /// <summary>
        /// The manager argument is ignored in this stub, unlike DevExpress, which shows the menu
        /// through the manager that is passed.
        /// </summary>
        public void ShowPopup(BarManager manager, Point screenPoint)
        {
            var e = new CancelEventArgs();
            RaiseBeforePopup(e);
            if (e.Cancel) return;
            if (_strip == null)
            {
                _strip = new ContextMenuStrip();
                _strip.Closed += (s, a) => RaiseCloseUp();
            }
            FillDropDown(_strip.Items);
            _strip.Show(screenPoint);
            RaisePopup();
        }
        public void HidePopup() { _strip?.Close(); }
        protected override void Dispose(bool disposing) { if (disposing) _strip?.Dispose(); base.Dispose(disposing); }
    }
}
