// Stand-in for DevExpress.XtraBars.Docking (DockManager, DockPanel, ControlContainer, AutoHideContainer): dock panels are
// Windows Forms panels docked to a side of the form that the code can show, hide and close.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Docking
{
    public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }
    public enum DockVisibility { Visible, Hidden, AutoHide }

    public partial class DockPanelOptions : BaseDockOptions
    {
        public bool ShowAutoHideButton { get; set; } = true;
        public bool AllowDockFill { get; set; } = true;
        public bool AllowDockLeft { get; set; } = true;
        public bool AllowDockRight { get; set; } = true;
        public bool AllowDockTop { get; set; } = true;
        public bool AllowDockBottom { get; set; } = true;
    }

    public partial class BaseDockOptions
    {
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowMaximizeButton { get; set; } = true;
        public bool FloatOnDblClick { get; set; } = true;
        public bool AllowFloating { get; set; } = true;
        public bool HideImmediatelyOnAutoHide { get; set; }
    }

    public partial class ControlContainer : Panel { }

    public partial class AutoHideContainer : Panel
    {
        public AutoHideContainer() { AutoSize = true; AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink; }
    }

    public partial class DockPanelEventArgs : EventArgs
    {
        public DockPanelEventArgs(DockPanel panel) { Panel = panel; }
        public DockPanel Panel { get; }
    }
    public delegate void DockPanelEventHandler(object sender, DockPanelEventArgs e);

    public partial class DockPanelCancelEventArgs : DockPanelEventArgs
    {
        public DockPanelCancelEventArgs(DockPanel panel) : base(panel) { }
        public bool Cancel { get; set; }
    }
    public delegate void DockPanelCancelEventHandler(object sender, DockPanelCancelEventArgs e);

    public partial class VisibilityChangedEventArgs : DockPanelEventArgs
    {
        public VisibilityChangedEventArgs(DockPanel panel, DockVisibility visibility, DockVisibility oldVisibility) : base(panel) { Visibility = visibility; OldVisibility = oldVisibility; }
        public DockVisibility Visibility { get; }
        public DockVisibility OldVisibility { get; }
    }
    public delegate void VisibilityChangedEventHandler(object sender, VisibilityChangedEventArgs e);

    public partial class CustomHeaderButton : DevExpress.XtraBars.Docking2010.IButton
    {
        public CustomHeaderButton() { }
        /// <summary>
        /// Only caption, image, tooltip, visibility and tag are kept. Every other argument is
        /// dropped here, while DevExpress stores them all on the button.
        /// </summary>
        public CustomHeaderButton(string caption, Image image, int imageIndex, DevExpress.XtraBars.Docking2010.HorizontalImageLocation imageLocation, DevExpress.XtraBars.Docking2010.ButtonStyle style, string toolTip, bool useCaption, int visibleIndex, bool enabled, SuperToolTip superTip, bool visible, bool isChecked, bool useImage, AppearanceObject appearance, object tag, object groupIndex, int imageWidth)
        { Caption = caption; Image = image; ToolTip = toolTip; Visible = visible; Tag = tag; }
        public string Caption { get; set; }
        public Image Image { get; set; }
        public string ToolTip { get; set; }
        public object Tag { get; set; }
        public bool Visible { get; set; } = true;
    }

    public partial class CustomHeaderButtonCollection : CollectionBase
    {
        public CustomHeaderButton this[int index] { get { return (CustomHeaderButton)List[index]; } }
        public int Add(CustomHeaderButton button) { return List.Add(button); }
        public void AddRange(DevExpress.XtraBars.Docking2010.IButton[] buttons) { foreach (var b in buttons) List.Add(b); }
    }

    public partial class DockPanel : Panel
    {
        readonly Panel _header = new Panel { Dock = DockStyle.Top, Height = 20 };
        readonly Label _caption = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleLeft };
        readonly Button _close = new Button { Dock = DockStyle.Right, Width = 20, Text = "×", FlatStyle = FlatStyle.Flat };
        readonly FlowLayoutPanel _custom = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false };
        DockingStyle _dock = DockingStyle.Left;
        DockVisibility _visibility;

        /// <summary>
        /// Builds a plain header from a caption label, an empty custom-button strip and a close
        /// button. DevExpress draws captions, tabs and header buttons itself, and hides the close
        /// button when Options.ShowCloseButton is false. This stub never reads that option.
        /// </summary>
        public DockPanel()
        {
            _header.Controls.Add(_caption);
            _header.Controls.Add(_custom);
            _header.Controls.Add(_close);
            Controls.Add(_header);
            _close.Click += (s, e) => Close();
            Width = 200;
        }

        public DockManager DockManager { get; internal set; }
        public Guid ID { get; set; }
        public Size OriginalSize { get; set; }
        public DockingStyle SavedDock { get; set; }
        public int SavedIndex { get; set; }
        public DockPanel SavedParent { get; set; }
        public Point FloatLocation { get; set; }
        public Size FloatSize { get; set; }
        public int ImageIndex { get; set; } = -1;
        public Image Image { get; set; }
        public string TabText { get; set; }
        public string Hint { get; set; }
        public bool TabsScroll { get; set; }
        public DockPanelOptions Options { get; } = new DockPanelOptions();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        /// <summary>
        /// These buttons are never added to the header strip in this stub. DevExpress shows custom
        /// header buttons in the panel caption and raises CustomButtonClick when one is clicked.
        /// </summary>
        public CustomHeaderButtonCollection CustomHeaderButtons { get; } = new CustomHeaderButtonCollection();
        public ControlContainer ControlContainer { get { foreach (Control c in Controls) if (c is ControlContainer) return (ControlContainer)c; return null; } }
        public event DevExpress.XtraBars.Docking2010.ButtonEventHandler CustomButtonClick;

        public override string Text { get { return base.Text; } set { base.Text = value; if (_caption != null) _caption.Text = value; } }

        public new DockingStyle Dock
        {
            get { return _dock; }
            set
            {
                _dock = value;
                switch (value)
                {
                    case DockingStyle.Top: base.Dock = DockStyle.Top; break;
                    case DockingStyle.Bottom: base.Dock = DockStyle.Bottom; break;
                    case DockingStyle.Left: base.Dock = DockStyle.Left; break;
                    case DockingStyle.Right: base.Dock = DockStyle.Right; break;
                    case DockingStyle.Fill: base.Dock = DockStyle.Fill; break;
                    // Float only undocks the panel inside its current parent here. DevExpress
                    // moves a floating panel into a separate float form.
                    default: base.Dock = DockStyle.None; break;
                }
            }
        }

        public DockVisibility Visibility
        {
            get { return _visibility; }
            set
            {
                if (_visibility == value) return;
                var old = _visibility;
                _visibility = value;
                // AutoHide leaves the panel fully visible in this stub. DevExpress collapses an
                // auto-hidden panel into a tab on the edge of the form.
                Visible = value != DockVisibility.Hidden;
                DockManager?.RaiseVisibilityChanged(new VisibilityChangedEventArgs(this, value, old));
            }
        }

        public new void Show() { Visibility = DockVisibility.Visible; BringToFront(); }
        public new void Hide() { Visibility = DockVisibility.Hidden; }
        public void HideImmediately() { Hide(); }
        /// <summary>
        /// Here ShowSliding and HideSliding just set Visibility to Visible or Hidden. In DevExpress
        /// they slide an auto-hidden panel out or back in without changing its Visibility.
        /// </summary>
        public void ShowSliding() { Show(); }
        public void HideSliding() { Hide(); }

        /// <summary>Closes the panel: raises ClosingPanel (which may cancel), hides it, raises ClosedPanel.</summary>
        public void Close()
        {
            var e = new DockPanelCancelEventArgs(this);
            DockManager?.RaiseClosingPanel(e);
            if (e.Cancel) return;
            Visibility = DockVisibility.Hidden;
            DockManager?.RaiseClosedPanel(new DockPanelEventArgs(this));
        }

        public void PerformCustomButtonClick(CustomHeaderButton button) { CustomButtonClick?.Invoke(this, new DevExpress.XtraBars.Docking2010.ButtonEventArgs(button)); }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is ControlContainer) { e.Control.Dock = DockStyle.Fill; e.Control.BringToFront(); }
        }
    }

    public partial class DockPanelCollection : CollectionBase
    {
        public DockPanel this[int index] { get { return (DockPanel)List[index]; } }
        public DockPanel this[Guid id] { get { foreach (DockPanel p in List) if (p.ID == id) return p; return null; } }
        public int Add(DockPanel panel) { return List.Contains(panel) ? List.IndexOf(panel) : List.Add(panel); }
        public void AddRange(DockPanel[] panels) { foreach (var p in panels) Add(p); }
        public bool Contains(DockPanel panel) { return List.Contains(panel); }
    }

    public partial class AutoHideContainerCollection : CollectionBase
    {
        public AutoHideContainer this[int index] { get { return (AutoHideContainer)List[index]; } }
        public int Add(AutoHideContainer c) { return List.Add(c); }
        public void AddRange(AutoHideContainer[] containers) { foreach (var c in containers) List.Add(c); }
    }

    public partial class DockingOptions : BaseDockOptions
    {
        public bool ShowCaptionImage { get; set; }
    }

    public partial class DockManager : Component, ISupportInitialize
    {
        public DockManager() { }
        public DockManager(IContainer container) { container?.Add(this); }
        public ContainerControl Form { get; set; }
        public DockPanelCollection RootPanels { get; } = new DockPanelCollection();
        public AutoHideContainerCollection AutoHideContainers { get; } = new AutoHideContainerCollection();
        public List<string> TopZIndexControls { get; } = new List<string>();
        public DockingOptions DockingOptions { get; } = new DockingOptions();
        public BarAndDockingController Controller { get; set; }
        public object Images { get; set; }
        public Helpers.DockMode DockMode { get; set; }
        public bool DockModeVS { get; set; }
        public string LayoutVersion { get; set; }
        public DockPanel ActivePanel { get; set; }
        public int DockModeVS2005FadeSpeed { get; set; }
        public int DockModeVS2005FadeFramesCount { get; set; }
        public int AutoHideSpeed { get; set; }
        public DevExpress.Utils.Menu.IDXMenuManager MenuManager { get; set; }

        /// <summary>Every panel the manager knows (root panels and the panels on its form).</summary>
        public DockPanelCollection Panels
        {
            get
            {
                var all = new DockPanelCollection();
                foreach (DockPanel p in RootPanels) all.Add(p);
                if (Form != null) Collect(Form, all);
                return all;
            }
        }

        void Collect(Control parent, DockPanelCollection all)
        {
            foreach (Control c in parent.Controls)
            {
                var p = c as DockPanel;
                if (p != null) { p.DockManager = this; all.Add(p); }
                else if (c is AutoHideContainer) Collect(c, all);
            }
        }

        public event DockPanelCancelEventHandler ClosingPanel;
        public event DockPanelEventHandler ClosedPanel;
        public event VisibilityChangedEventHandler VisibilityChanged;
        /// <summary>
        /// This stub declares the event but never raises it, and setting ActivePanel does nothing
        /// more. DevExpress raises it when the active panel changes.
        /// </summary>
        public event DockPanelEventHandler ActivePanelChanged;
        internal void RaiseClosingPanel(DockPanelCancelEventArgs e) { ClosingPanel?.Invoke(this, e); }
        internal void RaiseClosedPanel(DockPanelEventArgs e) { ClosedPanel?.Invoke(this, e); }
        internal void RaiseVisibilityChanged(VisibilityChangedEventArgs e) { VisibilityChanged?.Invoke(this, e); }

        public void BeginInit() { }
        public void EndInit() { foreach (DockPanel p in Panels) p.DockManager = this; }
        /// <summary>
        /// BeginUpdate and EndUpdate do nothing here. DevExpress uses them to batch layout changes
        /// into one update.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void ForceInitialize() { EndInit(); }

        public DockPanel AddPanel(DockingStyle dock)
        {
            var p = new DockPanel { DockManager = this, Dock = dock, ID = Guid.NewGuid() };
            p.Controls.Add(new ControlContainer());
            RootPanels.Add(p);
            Form?.Controls.Add(p);
            return p;
        }

        public void SaveLayoutToStream(Stream stream) { Save().Save(stream); }
        public void RestoreLayoutFromStream(Stream stream) { Restore(XDocument.Load(stream)); }
        public void SaveLayoutToRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(path.Replace('/', '\\').TrimStart('\\')))
                key.SetValue("Docking", Save().ToString(SaveOptions.DisableFormatting));
        }
        public void RestoreLayoutFromRegistry(string path)
        {
            using (var key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace('/', '\\').TrimStart('\\')))
            {
                var xml = key?.GetValue("Docking") as string;
                if (!string.IsNullOrEmpty(xml)) Restore(XDocument.Parse(xml));
            }
        }
        public void SaveLayoutToXml(string file) { Save().Save(file); }
        public void RestoreLayoutFromXml(string file) { if (File.Exists(file)) Restore(XDocument.Load(file)); }

        /// <summary>
        /// Only ID, dock, visibility, width and height are written for each panel, in an XML format
        /// of this stub's own. Layouts saved by DevExpress use a different, fuller format.
        /// </summary>
        XDocument Save()
        {
            var root = new XElement("Docking", new XAttribute("Version", LayoutVersion ?? ""));
            foreach (DockPanel p in Panels)
                root.Add(new XElement("Panel", new XAttribute("ID", p.ID), new XAttribute("Dock", p.Dock), new XAttribute("Visibility", p.Visibility), new XAttribute("Width", p.Width), new XAttribute("Height", p.Height)));
            return new XDocument(root);
        }

        public event DevExpress.Utils.LayoutUpgradeEventHandler LayoutUpgrade;

        void Restore(XDocument doc)
        {
            var version = (string)doc.Root.Attribute("Version") ?? "";
            if (version != (LayoutVersion ?? "")) LayoutUpgrade?.Invoke(this, new DevExpress.Utils.LayoutUpgradeEventArgs(version));
            var panels = Panels;
            foreach (var el in doc.Root.Elements("Panel"))
            {
                var p = panels[(Guid)el.Attribute("ID")];
                if (p == null) continue;
                DockingStyle d; DockVisibility v;
                if (Enum.TryParse((string)el.Attribute("Dock"), out d)) p.Dock = d;
                if (Enum.TryParse((string)el.Attribute("Visibility"), out v)) p.Visibility = v;
                p.Size = new Size((int)el.Attribute("Width"), (int)el.Attribute("Height"));
            }
        }
    }
}

namespace DevExpress.XtraBars.Docking.Helpers
{
    public enum DockMode { Standard, VS2005, VS }
}

namespace DevExpress.XtraBars.Docking2010
{
    public enum HorizontalImageLocation { Default, BeforeText, AfterText }
    public enum ButtonStyle { PushButton, CheckButton }
    public partial interface IButton { }
    public partial class ButtonEventArgs : EventArgs
    {
        public ButtonEventArgs(object button) { Button = button; }
        public object Button { get; }
    }
    public delegate void ButtonEventHandler(object sender, ButtonEventArgs e);
}
