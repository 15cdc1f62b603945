// Stand-in for DevExpress.Utils.Menu (DXPopupMenu, DXMenuItem, DXSubMenuItem, DXMenuCheckItem): menu items with Click,
// shown as a Windows Forms ContextMenuStrip.
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils.Menu
{
    public partial class DXMenuItem
    {
        public DXMenuItem() { }
        public DXMenuItem(string caption) { Caption = caption; }
        public DXMenuItem(string caption, EventHandler click) : this(caption) { if (click != null) Click += click; }
        public DXMenuItem(string caption, EventHandler click, Image image) : this(caption, click) { Image = image; }
        public string Caption { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public bool BeginGroup { get; set; }
        public object Tag { get; set; }
        public Image Image { get; set; }
        public Image LargeImage { get; set; }
        public Shortcut Shortcut { get; set; }
        public DXMenuItemPriority Priority { get; set; }
        public DXMenuItemCollection Collection { get; internal set; }
        public event EventHandler Click;
        public void GenerateClickEvent() { OnClick(); }
        protected virtual void OnClick() { if (Enabled) Click?.Invoke(this, EventArgs.Empty); }

        /// <summary>The Windows Forms menu item that shows this item.</summary>
        internal virtual ToolStripItem CreateToolStripItem()
        {
            // Shortcut and SuperTip are not carried to the ToolStrip item, so the menu shows no
            // shortcut text or super tooltip, unlike DevExpress's menu.
            var t = new ToolStripMenuItem(Caption, Image) { Enabled = Enabled, Visible = Visible, Tag = this };
            t.Click += (s, e) => OnClick();
            return t;
        }
    }

    public partial interface IDXMenuManager { }

    public enum DXMenuItemPriority { Low, Normal, High }

    public partial class DXMenuCheckItem : DXMenuItem
    {
        bool _checked;
        public DXMenuCheckItem() { }
        public DXMenuCheckItem(string caption) : base(caption) { }
        public DXMenuCheckItem(string caption, bool check) : base(caption) { _checked = check; }
        public DXMenuCheckItem(string caption, bool check, Image image, EventHandler checkedChanged) : base(caption, null, image) { _checked = check; if (checkedChanged != null) CheckedChanged += checkedChanged; }
        public bool Checked { get { return _checked; } set { if (_checked == value) return; _checked = value; CheckedChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler CheckedChanged;
        protected override void OnClick() { if (!Enabled) return; Checked = !Checked; base.OnClick(); }
        internal override ToolStripItem CreateToolStripItem() { var t = (ToolStripMenuItem)base.CreateToolStripItem(); t.Checked = _checked; return t; }
    }

    public partial class DXMenuItemCollection : CollectionBase
    {
        public DXMenuItem this[int index] { get { return (DXMenuItem)List[index]; } }
        public int Add(DXMenuItem item) { item.Collection = this; return List.Add(item); }
        public void Insert(int index, DXMenuItem item) { item.Collection = this; List.Insert(index, item); }
        public void Remove(DXMenuItem item) { List.Remove(item); }
        public int IndexOf(DXMenuItem item) { return List.IndexOf(item); }
        public bool Contains(DXMenuItem item) { return List.Contains(item); }
    }

    public partial class DXSubMenuItem : DXMenuItem
    {
        public DXSubMenuItem() { }
        public DXSubMenuItem(string caption) : base(caption) { }
        public DXSubMenuItem(string caption, EventHandler beforePopup) : base(caption) { if (beforePopup != null) BeforePopup += beforePopup; }
        public DXMenuItemCollection Items { get; } = new DXMenuItemCollection();
        /// <summary>
        /// Never applied to the shown items, unlike DevExpress.
        /// </summary>
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public event EventHandler BeforePopup;
        internal void RaiseBeforePopup() { BeforePopup?.Invoke(this, EventArgs.Empty); }

        internal override ToolStripItem CreateToolStripItem()
        {
            var t = new ToolStripMenuItem(Caption, Image) { Enabled = Enabled, Visible = Visible, Tag = this };
            t.DropDownItems.Add(new ToolStripMenuItem());
            t.DropDownOpening += (s, e) => { RaiseBeforePopup(); Fill(t.DropDownItems); };
            return t;
        }

        internal void Fill(ToolStripItemCollection target)
        {
            target.Clear();
            foreach (DXMenuItem i in Items)
            {
                if (i.BeginGroup && target.Count > 0) target.Add(new ToolStripSeparator());
                target.Add(i.CreateToolStripItem());
            }
        }
    }

    public enum MenuViewType { Menu, RibbonMiniToolbar, Toolbar }

    public partial class DXPopupMenu : DXSubMenuItem
    {
        public DXPopupMenu() { }
        public DXPopupMenu(EventHandler beforePopup) : base("", beforePopup) { }
        public MenuViewType MenuViewType { get; set; }

        /// <summary>Shows the menu at a point of a control.</summary>
        public void ShowPopup(Control control, Point pos)
        {
            RaiseBeforePopup();
            // Always a Windows Forms ContextMenuStrip, with MenuViewType ignored, so
            // RibbonMiniToolbar and Toolbar show as a plain menu, unlike DevExpress, which shows
            // those views.
            var strip = new ContextMenuStrip();
            Fill(strip.Items);
            strip.Closed += (s, e) => strip.BeginInvoke(new Action(strip.Dispose));
            strip.Show(control, pos);
        }
    }
}
