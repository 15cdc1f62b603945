// Stand-in for the other DevExpress.XtraBars items: BarLargeButtonItem, BarCheckItem, BarEditItem (an editor in the bar),
// BarStaticItem, BarHeaderItem, BarButtonGroup, BarListItem, BarMdiChildrenListItem, ItemCancelEventArgs.
using System;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public partial class ItemCancelEventArgs : CancelEventArgs
    {
        public ItemCancelEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public BarItemLink Link { get; }
    }
    public delegate void ItemCancelEventHandler(object sender, ItemCancelEventArgs e);

    public partial class BarLargeButtonItem : BarButtonItem
    {
        public BarLargeButtonItem() { }
        public BarLargeButtonItem(BarManager manager, string caption) : base(manager, caption) { }
        public Size MinSize { get; set; }
        public Image LargeGlyphHot { get; set; }
    }

    public partial class BarCheckItem : BarItem
    {
        bool _checked;
        public BarCheckItem() { }
        public BarCheckItem(BarManager manager) { manager?.Items.Add(this); }
        public BarCheckItem(BarManager manager, bool isChecked) : this(manager) { _checked = isChecked; }
        public int GroupIndex { get; set; }
        public bool AllowAllUp { get; set; } = true;
        public CheckBoxVisibility CheckBoxVisibility { get; set; }
        public CheckState CheckState { get { return _checked ? CheckState.Checked : CheckState.Unchecked; } set { Checked = value == CheckState.Checked; } }
        public bool Checked
        {
            get { return _checked; }
            set
            {
                if (_checked == value) return;
                _checked = value;
                if (_checked && GroupIndex != 0 && Manager != null)
                    foreach (BarItem i in Manager.Items)
                    {
                        var c = i as BarCheckItem;
                        if (c != null && c != this && c.GroupIndex == GroupIndex) c.Checked = false;
                    }
                Refresh();
                CheckedChanged?.Invoke(this, new ItemClickEventArgs(this, null));
            }
        }
        public bool BindableChecked { get { return Checked; } set { Checked = value; } }
        public event ItemClickEventHandler CheckedChanged;

        protected override void OnClick(ItemClickEventArgs e) { Checked = GroupIndex != 0 && !AllowAllUp ? true : !Checked; }

        protected override void UpdateToolStripItem(ToolStripItem t)
        {
            base.UpdateToolStripItem(t);
            var b = t as ToolStripButton;
            if (b != null) b.Checked = _checked;
            var m = t as ToolStripMenuItem;
            if (m != null) m.Checked = _checked;
        }
    }

    /// <summary>A bar item that shows an editor made from its Edit repository item; its EditValue follows the editor.</summary>
    public partial class BarEditItem : BarItem
    {
        object _value;
        RepositoryItem _edit;
        public BarEditItem() { }
        public BarEditItem(BarManager manager, RepositoryItem edit) { manager?.Items.Add(this); Edit = edit; }
        public RepositoryItem Edit { get { return _edit; } set { _edit = value; Refresh(); } }
        public int EditWidth { get; set; } = 100;
        public int EditHeight { get; set; }
        public bool CanOpenEdit { get; set; } = true;
        public bool AutoFillWidth { get; set; }
        public BarItemLinkAlignment Alignment { get; set; }
        /// <summary>
        /// Does nothing in this stub, so every change refreshes at once, unlike DevExpress, which
        /// holds updates until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { Refresh(); }
        public event EventHandler EditValueChanged;
        public event EventHandler ShownEditor;
        /// <summary>
        /// Nothing in this stub raises HiddenEditor, unlike DevExpress, which raises it when the
        /// in-place editor closes.
        /// </summary>
        public event EventHandler HiddenEditor;

        public object EditValue
        {
            get { return _value; }
            set
            {
                if (Equals(_value, value)) return;
                _value = value;
                foreach (var t in Shown)
                {
                    var e = (t as ToolStripControlHost)?.Control as BaseEdit;
                    if (e != null && !Equals(e.EditValue, value)) e.EditValue = value;
                }
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            if (_edit == null) return base.CreateToolStripItem(link, inMenu);
            var editor = _edit.CreateEditor();
            editor.Width = EditWidth;
            editor.EditValue = _value;
            editor.EditValueChanged += (s, e) => EditValue = editor.EditValue;
            var host = new ToolStripControlHost(editor) { AutoSize = false, Width = EditWidth };
            // Mono's ToolStripControlHost disposes its control from the finalizer thread too; hosts that a
            // refresh replaces are left to the collector, so they are kept off the finalizer queue.
            GC.SuppressFinalize(host);
            // Raised here each time an editor control is made for a link, not when the user
            // activates the editor as in DevExpress.
            ShownEditor?.Invoke(this, EventArgs.Empty);
            return host;
        }

        protected override void UpdateToolStripItem(ToolStripItem t)
        {
            var host = t as ToolStripControlHost;
            if (host == null) { base.UpdateToolStripItem(t); return; }
            host.Enabled = Enabled;
            host.Visible = IsVisible;
            host.ToolTipText = string.IsNullOrEmpty(Caption) ? Hint : Caption;
        }
    }

    public partial class BarStaticItem : BarItem
    {
        public BarStaticItem() { }
        public StringAlignment TextAlignment { get; set; }
        public BarStaticItemSize AutoSize { get; set; }
        public bool AllowRightClickInMenu { get; set; }
        public bool ShowImageInToolbar { get; set; }
        public BarItemLinkAlignment Alignment { get; set; }
        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var t = new ToolStripLabel();
            t.Click += (s, e) => PerformClick(link);
            return t;
        }
    }
    public enum BarStaticItemSize { None, Content, Spring }

    public partial class BarHeaderItem : BarStaticItem { }

    public partial class BarButtonGroup : BarLinkContainerItem
    {
        public BarButtonGroup() { }
        public ButtonGroupsLayout ButtonGroupsLayout { get; set; }
    }
    public enum ButtonGroupsLayout { Default, Auto, TwoRows, ThreeRows }

    public partial class ListItemClickEventArgs : EventArgs
    {
        public ListItemClickEventArgs(BarItem item, int index) { Item = item; Index = index; }
        public BarItem Item { get; }
        public int Index { get; }
    }
    public delegate void ListItemClickEventHandler(object sender, ListItemClickEventArgs e);

    public partial class BarListItem : BarLinkContainerItem
    {
        public BarListItemStrings Strings { get; } = new BarListItemStrings();
        public int ItemIndex { get; set; } = -1;
        public bool ShowChecks { get; set; }
        public event ListItemClickEventHandler ListItemClick;
        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var d = inMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
            d.DropDownItems.Add(new ToolStripMenuItem());
            d.DropDownOpening += (s, e) =>
            {
                d.DropDownItems.Clear();
                for (int i = 0; i < Strings.Count; i++)
                {
                    int index = i;
                    var m = new ToolStripMenuItem(Strings[i]) { Checked = ShowChecks && i == ItemIndex };
                    m.Click += (s2, e2) => { ItemIndex = index; ListItemClick?.Invoke(this, new ListItemClickEventArgs(this, index)); };
                    d.DropDownItems.Add(m);
                }
            };
            return d;
        }
    }

    /// <summary>Lists the MDI children of the manager's form; a click activates the child.</summary>
    public partial class BarMdiChildrenListItem : BarItem
    {
        public bool ShowChecks { get; set; }
        internal protected override ToolStripItem CreateToolStripItem(BarItemLink link, bool inMenu)
        {
            var d = inMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
            d.DropDownItems.Add(new ToolStripMenuItem());
            d.DropDownOpening += (s, e) =>
            {
                d.DropDownItems.Clear();
                var form = Manager?.Form as Form;
                if (form == null) return;
                foreach (var child in form.MdiChildren)
                {
                    var c = child;
                    var m = new ToolStripMenuItem(c.Text) { Checked = ShowChecks && form.ActiveMdiChild == c };
                    m.Click += (s2, e2) => c.Activate();
                    d.DropDownItems.Add(m);
                }
            };
            return d;
        }
    }
}
