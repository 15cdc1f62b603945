// Stand-in for DevExpress.XtraLayout.LayoutControl: a panel that places each visible item's control (and its caption)
// at the item's bounds inside its groups, shows group captions and tab headers, hides items whose Visibility is Never,
// and saves/restores the items' layout (XML file, stream or registry), raising LayoutUpgrade on a version change.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout.Utils;

namespace DevExpress.XtraLayout
{
    public partial class OptionsView
    {
        public bool DrawAdornerLayer { get; set; }
        public bool UseDefaultDragAndDropRendering { get; set; }
        public bool HighlightFocusedItem { get; set; }
        public bool HighlightDisabledItem { get; set; }
        public bool AllowHotTrack { get; set; }
        public bool EnableIndentsInGroupsWithoutBorders { get; set; }
        public bool AlwaysScrollActiveControlIntoView { get; set; } = true;
        public bool UseSkinIndents { get; set; }
    }

    public partial class OptionsCustomization
    {
        public bool AllowDrag { get; set; } = true;
        public bool AllowDrop { get; set; } = true;
        public bool ShowPropertyGrid { get; set; }
    }

    public partial class OptionsCustomizationForm
    {
        public Rectangle DesignTimeCustomizationFormPositionAndSize { get; set; }
        public string DefaultSaveDirectory { get; set; }
        public string DefaultRestoreDirectory { get; set; }
        public bool ShowPropertyGrid { get; set; }
        public bool ShowLoadButton { get; set; } = true;
        public bool ShowSaveButton { get; set; } = true;
    }

    public partial class OptionsPrint
    {
        public bool AllowPrint { get; set; } = true;
    }

    public partial class OptionsFocus
    {
        public bool EnableAutoTabOrder { get; set; } = true;
        public bool AllowFocusGroups { get; set; }
    }

    public partial class LayoutAppearanceCollection : BaseLayoutItemAppearances
    {
        public AppearanceObject Control { get; } = new AppearanceObject();
        public AppearanceObject ControlFocused { get; } = new AppearanceObject();
        public AppearanceObject ControlDisabled { get; } = new AppearanceObject();
        public AppearanceObject ControlReadOnly { get; } = new AppearanceObject();
        public AppearanceObject ControlDropDown { get; } = new AppearanceObject();
        public AppearanceObject ControlDropDownHeader { get; } = new AppearanceObject();
    }

    public partial class HiddenItemsCollection : ReadOnlyItemCollection
    {
        public override void AddRange(BaseLayoutItem[] items) { foreach (var i in items) { i.IsHidden = true; AddItem(i); } }
    }

    public partial class LayoutControl : Panel, ISupportInitialize, IStyleController
    {
        LayoutControlGroup _root;
        int _update;
        bool _arranging;
        readonly Dictionary<BaseLayoutItem, Control> _captions = new Dictionary<BaseLayoutItem, Control>();
        readonly Dictionary<TabbedGroup, FlowLayoutPanel> _tabHeaders = new Dictionary<TabbedGroup, FlowLayoutPanel>();
        readonly List<Rectangle> _borders = new List<Rectangle>();

        public LayoutControl() { Root = new LayoutControlGroup { Name = "Root", GroupBordersVisible = false, TextVisible = false }; }
        /// <summary>
        /// The argument is ignored, so a root group is always created. In DevExpress, passing false
        /// leaves the control without a root group.
        /// </summary>
        public LayoutControl(bool createDefaultRoot) : this() { }

        public LayoutControlGroup Root
        {
            get { return _root; }
            set { _root = value; if (value != null) value.OwnerControl = this; Arrange(); }
        }
        public HiddenItemsCollection HiddenItems { get; } = new HiddenItemsCollection();
        public LayoutAppearanceCollection Appearance { get; } = new LayoutAppearanceCollection();
        AppearanceObject IStyleController.Appearance { get { return Appearance.Control; } }
        public OptionsView OptionsView { get; } = new OptionsView();
        public OptionsCustomization OptionsCustomization { get; } = new OptionsCustomization();
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        public OptionsPrint OptionsPrint { get; } = new OptionsPrint();
        public OptionsFocus OptionsFocus { get; } = new OptionsFocus();
        public LayoutItemTextOptions OptionsItemText { get { return _root.OptionsItemText; } }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public bool AllowCustomization { get; set; } = true;
        public CustomizationModes CustomizationMode { get; set; }
        public string LayoutVersion { get; set; } = "";
        public ToolTipController ToolTipController { get; set; }
        /// <summary>
        /// This is always false in this stub. DevExpress reports true when its printing library is
        /// available.
        /// </summary>
        public bool IsPrintingAvailable { get { return false; } }
        public bool IsUpdateLocked { get { return _update > 0; } }
        public object DataSource { get; set; }
        public string DataMember { get; set; }

        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public event LayoutGroupEventHandler GroupExpandChanged;
        public event EventHandler ItemAdded;
        public event EventHandler ItemRemoved;
        public event EventHandler ShowCustomization;
        public event EventHandler HideCustomization;

        /// <summary>All items of the layout, groups and pages included.</summary>
        public ReadOnlyItemCollection Items
        {
            get
            {
                var all = new List<BaseLayoutItem>();
                if (_root != null) Collect(_root, all);
                foreach (BaseLayoutItem h in HiddenItems) if (!all.Contains(h)) all.Add(h);
                var items = new ReadOnlyItemCollection();
                foreach (var i in all) items.AddItem(i);
                return items;
            }
        }

        static void Collect(BaseLayoutItem item, List<BaseLayoutItem> all)
        {
            all.Add(item);
            var g = item as LayoutGroup;
            if (g == null) return;
            foreach (BaseLayoutItem i in g.Items) Collect(i, all);
            var t = item as TabbedGroup;
            if (t != null) foreach (LayoutGroup p in t.TabPages) Collect(p, all);
        }

        public Control GetControlByName(string name) { foreach (var i in Items.Cast<BaseLayoutItem>().OfType<LayoutControlItem>()) if (i.Control != null && i.Control.Name == name) return i.Control; return null; }
        public LayoutControlItem GetItemByControl(Control control) { return Items.Cast<BaseLayoutItem>().OfType<LayoutControlItem>().FirstOrDefault(i => i.Control == control); }

        XDocument _defaultLayout;
        public void BeginInit() { _update++; }
        public void EndInit() { if (_update > 0) _update--; if (_update == 0 && _defaultLayout == null) _defaultLayout = SaveLayout(); Arrange(); }
        public void RestoreDefaultLayout() { if (_defaultLayout != null) RestoreLayout(_defaultLayout); }
        public void BeginUpdate() { _update++; }
        public void EndUpdate() { if (_update > 0) _update--; Arrange(); }
        /// <summary>
        /// Here this only runs Arrange again and resizes no item. DevExpress resizes items to fit
        /// their contents.
        /// </summary>
        public void BestFit() { Arrange(); }
        /// <summary>
        /// Only the ShowCustomization event is raised here, and no customization form opens.
        /// DevExpress opens its customization form.
        /// </summary>
        public void ShowCustomizationForm() { ShowCustomization?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// Only the HideCustomization event is raised here, and no form is closed.
        /// </summary>
        public void HideCustomizationForm() { HideCustomization?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// This is empty in this stub, so no preview is shown. DevExpress shows a print preview
        /// through its printing library.
        /// </summary>
        public void ShowPrintPreview() { }
        /// <summary>
        /// This is empty in this stub, so nothing is printed, unlike DevExpress.
        /// </summary>
        public void Print() { }

        internal void OnItemChanged(BaseLayoutItem item) { Arrange(); }
        internal void RaiseGroupExpandChanged(LayoutGroup group) { GroupExpandChanged?.Invoke(this, new LayoutGroupEventArgs(group)); }

        protected override void OnLayout(LayoutEventArgs levent) { base.OnLayout(levent); Arrange(); }
        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); }

        // ---- placement ----

        /// <summary>Places every item's control and caption from the item bounds (scaled to the control's width).</summary>
        public void Arrange()
        {
            if (_update > 0 || _root == null || _arranging) return;
            _arranging = true;
            SuspendLayout();
            try
            {
                _borders.Clear();
                var placed = new HashSet<Control>();
                int designW = Math.Max(1, _root.Size.Width - 20);
                // Item x positions and widths are stretched by the ratio of the client width to
                // the root width, each less 20 pixels, while heights stay as stored. DevExpress
                // instead sizes items from the layout tree and their size constraints. Example: a
                // root width of 420 and a client width of 820 give sx = 800 / 400 = 2.
                double sx = _root.Size.Width > 0 && ClientSize.Width > 20 ? (ClientSize.Width - 20) / (double)designW : 1.0;
                PlaceGroup(_root, new Point(10, 10), true, sx, placed);
                // A hidden item's control stays a (hidden) child of the layout control.
                foreach (var h in HiddenItems.OfType<LayoutControlItem>()) if (h.Control != null && h.Control.Parent != this) Controls.Add(h.Control);
                var withItem = new HashSet<Control>(Items.Cast<BaseLayoutItem>().OfType<LayoutControlItem>().Where(i => i.Control != null).Select(i => i.Control));
                foreach (Control c in Controls)
                    if (!placed.Contains(c) && withItem.Contains(c)) c.Visible = false;
            }
            finally
            {
                ResumeLayout(false);
                _arranging = false;
            }
            Invalidate();
        }

        void PlaceGroup(LayoutGroup group, Point origin, bool shown, double sx, HashSet<Control> placed)
        {
            var tabbed = group as TabbedGroup;
            if (tabbed != null)
            {
                ShowTabHeader(tabbed, origin, shown, sx);
                var pageOrigin = new Point(origin.X, origin.Y + 24);
                foreach (LayoutGroup page in tabbed.TabPages)
                {
                    bool pageShown = shown && page.Visible && page == tabbed.SelectedTabPage;
                    var p = new Point(pageOrigin.X + Scale(page.Location.X, sx) + 12, pageOrigin.Y + page.Location.Y + 10);
                    PlaceItems(page, p, pageShown, sx, placed);
                }
                return;
            }
            PlaceItems(group, origin, shown, sx, placed);
        }

        void PlaceItems(LayoutGroup group, Point origin, bool shown, double sx, HashSet<Control> placed)
        {
            foreach (BaseLayoutItem item in group.Items)
            {
                bool visible = shown && item.Visible;
                var r = new Rectangle(origin.X + Scale(item.Location.X, sx), origin.Y + item.Location.Y, Math.Max(0, Scale(item.Location.X + item.Size.Width, sx) - Scale(item.Location.X, sx)), item.Size.Height);
                var sub = item as LayoutGroup;
                if (sub != null)
                {
                    Point inner = r.Location;
                    bool bordered = sub.GroupBordersVisible && !(sub is TabbedGroup);
                    if (bordered)
                    {
                        if (visible) _borders.Add(new Rectangle(r.X + 2, r.Y + 8, r.Width - 4, r.Height - 10));
                        ShowCaption(sub, new Rectangle(r.X + 8, r.Y, Math.Max(10, r.Width - 16), 16), visible && sub.TextVisible && sub.Text != "", FontStyle.Bold);
                        inner = new Point(r.X + 12, r.Y + 30);
                    }
                    else ShowCaption(sub, Rectangle.Empty, false, FontStyle.Regular);
                    PlaceGroup(sub, inner, visible && sub.Expanded, sx, placed);
                    continue;
                }
                var ci = item as LayoutControlItem;
                bool hasCaption = item.TextVisible && !string.IsNullOrEmpty(item.Text) && !(item is EmptySpaceItem && !(item is SimpleLabelItem));
                var pad = item.Padding;
                var content = new Rectangle(r.X + pad.Left, r.Y + pad.Top, Math.Max(0, r.Width - pad.Left - pad.Right), Math.Max(0, r.Height - pad.Top - pad.Bottom));
                if (item is SimpleLabelItem)
                {
                    ShowCaption(item, content, visible && hasCaption, FontStyle.Regular);
                    continue;
                }
                if (item is SimpleSeparator)
                {
                    if (visible) _borders.Add(new Rectangle(r.X, r.Y + r.Height / 2, r.Width, 0));
                    continue;
                }
                if (ci == null) continue;
                Rectangle controlBounds = content;
                if (hasCaption)
                {
                    var textSize = item.TextSize;
                    if (textSize.Width <= 0 || textSize.Height <= 0) textSize = TextRenderer.MeasureText(item.Text, Font);
                    if (item.TextLocation == Locations.Top)
                    {
                        ShowCaption(item, new Rectangle(content.X, content.Y, content.Width, textSize.Height), visible, FontStyle.Regular);
                        controlBounds = new Rectangle(content.X, content.Y + textSize.Height + 2, content.Width, Math.Max(0, content.Height - textSize.Height - 2));
                    }
                    else if (item.TextLocation == Locations.Right)
                    {
                        int w = textSize.Width + item.TextToControlDistance;
                        ShowCaption(item, new Rectangle(content.Right - textSize.Width, content.Y + 3, textSize.Width, textSize.Height + 2), visible, FontStyle.Regular);
                        controlBounds = new Rectangle(content.X, content.Y, Math.Max(0, content.Width - w), content.Height);
                    }
                    else
                    {
                        int w = textSize.Width + item.TextToControlDistance;
                        ShowCaption(item, new Rectangle(content.X, content.Y + 3, textSize.Width, textSize.Height + 2), visible, FontStyle.Regular);
                        controlBounds = new Rectangle(content.X + w, content.Y, Math.Max(0, content.Width - w), content.Height);
                    }
                }
                else ShowCaption(item, Rectangle.Empty, false, FontStyle.Regular);
                var c = ci.Control;
                if (c == null) continue;
                if (c.Parent != this) Controls.Add(c);
                placed.Add(c);
                c.Bounds = controlBounds;
                c.Visible = visible;
            }
        }

        static int Scale(int x, double sx) { return (int)Math.Round(x * sx); }

        void ShowCaption(BaseLayoutItem item, Rectangle bounds, bool visible, FontStyle style)
        {
            Control label;
            if (!_captions.TryGetValue(item, out label))
            {
                if (!visible) return;
                label = new Label { AutoSize = false, BackColor = Color.Transparent, Font = new Font(Font, style) };
                _captions[item] = label;
                Controls.Add(label);
            }
            label.Text = item.Text;
            if (item.AppearanceItemCaption.Options.UseFont) label.Font = item.AppearanceItemCaption.Font;
            if (item.AppearanceItemCaption.Options.UseForeColor) label.ForeColor = item.AppearanceItemCaption.ForeColor;
            label.Bounds = bounds;
            label.Visible = visible;
            var ci = item as LayoutControlItem;
            label.Enabled = ci == null || ci.Control == null || ci.Control.Enabled;
        }

        /// <summary>The caption label shown for an item (null when it has none).</summary>
        public Control GetCaptionControl(BaseLayoutItem item) { Control c; return _captions.TryGetValue(item, out c) ? c : null; }

        void ShowTabHeader(TabbedGroup group, Point origin, bool shown, double sx)
        {
            FlowLayoutPanel header;
            if (!_tabHeaders.TryGetValue(group, out header))
            {
                header = new FlowLayoutPanel { AutoSize = false, WrapContents = false, Margin = System.Windows.Forms.Padding.Empty };
                _tabHeaders[group] = header;
                Controls.Add(header);
            }
            header.Controls.Clear();
            foreach (LayoutGroup page in group.TabPages)
            {
                if (!page.Visible && page.Visibility == LayoutVisibility.Never) continue;
                var p = page;
                var b = new RadioButton { Appearance = System.Windows.Forms.Appearance.Button, AutoSize = true, Text = page.Text, Checked = page == group.SelectedTabPage, Margin = new System.Windows.Forms.Padding(0) };
                b.Click += (s, e) => group.SelectedTabPage = p;
                header.Controls.Add(b);
            }
            header.Bounds = new Rectangle(origin.X, origin.Y, Math.Max(10, Scale(group.Size.Width, sx)), 24);
            header.Visible = shown && group.ShowTabHeader;
            _borders.Add(new Rectangle(origin.X, origin.Y + 24, Math.Max(10, Scale(group.Size.Width, sx)), Math.Max(0, group.Size.Height - 24)));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var r in _borders)
                if (r.Height == 0) e.Graphics.DrawLine(SystemPens.ControlDark, r.Left, r.Top, r.Right, r.Top);
                else e.Graphics.DrawRectangle(SystemPens.ControlDark, r);
        }

        // ---- saving and restoring the layout ----

        XDocument SaveLayout()
        {
            // The XML written here is this stub's own Layout/Item format, not the DevExpress
            // serializer format. Layouts saved by the DevExpress LayoutControl are therefore not
            // restored by this stub, and the reverse also holds.
            var root = new XElement("Layout", new XAttribute("Version", LayoutVersion ?? ""));
            foreach (BaseLayoutItem item in Items)
            {
                if (string.IsNullOrEmpty(item.Name)) continue;
                var el = new XElement("Item", new XAttribute("Name", item.Name),
                    new XAttribute("Parent", item.Parent?.Name ?? ""),
                    new XAttribute("Visibility", item.Visibility), new XAttribute("Hidden", item.IsHidden),
                    new XAttribute("X", item.Location.X), new XAttribute("Y", item.Location.Y),
                    new XAttribute("Width", item.Size.Width), new XAttribute("Height", item.Size.Height),
                    new XAttribute("Text", item.Text ?? ""), new XAttribute("TextVisible", item.TextVisible));
                var tabbed = item as TabbedGroup;
                if (tabbed != null) el.Add(new XAttribute("SelectedTabPageIndex", tabbed.SelectedTabPageIndex));
                root.Add(el);
            }
            return new XDocument(root);
        }

        void RestoreLayout(XDocument doc)
        {
            if (doc?.Root == null) return;
            var all = Items.Cast<BaseLayoutItem>().Where(i => !string.IsNullOrEmpty(i.Name)).GroupBy(i => i.Name).ToDictionary(g => g.Key, g => g.First());
            string version = (string)doc.Root.Attribute("Version") ?? "";
            BeginUpdate();
            try
            {
                foreach (var el in doc.Root.Elements("Item"))
                {
                    BaseLayoutItem item;
                    if (!all.TryGetValue((string)el.Attribute("Name"), out item)) continue;
                    LayoutVisibility vis;
                    if (Enum.TryParse((string)el.Attribute("Visibility"), out vis)) item.Visibility = vis;
                    item.Location = new Point((int)el.Attribute("X"), (int)el.Attribute("Y"));
                    item.Size = new Size((int)el.Attribute("Width"), (int)el.Attribute("Height"));
                    item.Text = (string)el.Attribute("Text");
                    item.TextVisible = (bool)el.Attribute("TextVisible");
                    bool hidden = (bool)el.Attribute("Hidden");
                    if (hidden && !item.IsHidden) item.HideToCustomization();
                    else if (!hidden && item.IsHidden) item.RestoreFromCustomization();
                    var tabbed = item as TabbedGroup;
                    if (tabbed != null && el.Attribute("SelectedTabPageIndex") != null) tabbed.SelectedTabPageIndex = (int)el.Attribute("SelectedTabPageIndex");
                }
            }
            finally { EndUpdate(); }
            if (version != (LayoutVersion ?? "")) LayoutUpgrade?.Invoke(this, new LayoutUpgradeEventArgs(version));
        }

        public void SaveLayoutToXml(string xmlFile) { SaveLayout().Save(xmlFile); }
        public void RestoreLayoutFromXml(string xmlFile) { if (File.Exists(xmlFile)) RestoreLayout(XDocument.Load(xmlFile)); }
        public void SaveLayoutToStream(Stream stream) { SaveLayout().Save(stream); }
        public void RestoreLayoutFromStream(Stream stream) { RestoreLayout(XDocument.Load(stream)); }

        public void SaveLayoutToRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath(path)))
                key.SetValue("Layout", SaveLayout().ToString(SaveOptions.DisableFormatting));
        }

        public void RestoreLayoutFromRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegistryPath(path)))
            {
                var xml = key?.GetValue("Layout") as string;
                if (!string.IsNullOrEmpty(xml)) RestoreLayout(XDocument.Parse(xml));
            }
        }

        static string RegistryPath(string path)
        {
            path = (path ?? "").Replace('/', '\\');
            if (path.StartsWith("HKEY_CURRENT_USER\\", StringComparison.OrdinalIgnoreCase)) path = path.Substring(18);
            return path.TrimStart('\\');
        }
    }
}
