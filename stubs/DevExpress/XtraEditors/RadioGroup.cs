// Stand-in for DevExpress.XtraEditors.RadioGroup, CheckedListBoxControl, ListBoxControl, ImageListBoxControl and their items:
// a panel of RadioButtons whose EditValue is the chosen item's Value; list boxes on Windows Forms ListBox/CheckedListBox.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Controls
{
    public partial class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public RadioGroupItem(object value, string description, bool enabled) { Value = value; Description = description; Enabled = enabled; }
        public object Value { get; set; }
        public string Description { get; set; }
        public bool Enabled { get; set; } = true;
        public object Tag { get; set; }
        public override string ToString() { return Description; }
    }

    public partial class RadioGroupItemCollection : CollectionBase
    {
        public event EventHandler CollectionChanged;
        public RadioGroupItem this[int index] { get { return (RadioGroupItem)List[index]; } }
        public int Add(RadioGroupItem item) { return List.Add(item); }
        public void AddRange(RadioGroupItem[] items) { foreach (var i in items) List.Add(i); }
        public void Remove(RadioGroupItem item) { List.Remove(item); }
        public int IndexOf(RadioGroupItem item) { return List.IndexOf(item); }
        public int GetItemIndexByValue(object value)
        {
            for (int i = 0; i < Count; i++) if (RepositoryItemLookUpEditBase.KeysEqual(this[i].Value, value)) return i;
            return -1;
        }
        protected override void OnInsertComplete(int index, object value) { CollectionChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnRemoveComplete(int index, object value) { CollectionChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnClearComplete() { CollectionChanged?.Invoke(this, EventArgs.Empty); }
    }

    public partial class ListBoxItem
    {
        public ListBoxItem() { }
        public ListBoxItem(object value) { Value = value; }
        public ListBoxItem(object value, object tag) { Value = value; Tag = tag; }
        public object Value { get; set; }
        public object Tag { get; set; }
        public override string ToString() { return Convert.ToString(Value); }
    }

    public partial class ImageListBoxItem : ListBoxItem
    {
        public ImageListBoxItem() { }
        public ImageListBoxItem(object value) : base(value) { }
        public ImageListBoxItem(object value, int imageIndex) : base(value) { ImageIndex = imageIndex; }
        public ImageListBoxItem(object value, string description, int imageIndex) : base(value) { Description = description; ImageIndex = imageIndex; }
        public int ImageIndex { get; set; } = -1;
        public string Description { get; set; }
        public override string ToString() { return Description ?? base.ToString(); }
    }

    public partial class CheckedListBoxItem : ListBoxItem
    {
        CheckState _state;
        internal CheckedListBoxControl Owner;
        public CheckedListBoxItem() { }
        public CheckedListBoxItem(object value) : base(value) { }
        public CheckedListBoxItem(object value, bool isChecked) : base(value) { _state = isChecked ? CheckState.Checked : CheckState.Unchecked; }
        public CheckedListBoxItem(object value, string description) : base(value) { Description = description; }
        public CheckedListBoxItem(object value, string description, CheckState checkState) : base(value) { Description = description; _state = checkState; }
        public CheckedListBoxItem(object value, string description, CheckState checkState, bool enabled) : this(value, description, checkState) { Enabled = enabled; }
        public string Description { get; set; }
        /// <summary>
        /// Not applied by CheckedListBoxControl, so a disabled item can still be checked, unlike
        /// DevExpress, which keeps it from being checked.
        /// </summary>
        public bool Enabled { get; set; } = true;
        public CheckState CheckState { get { return _state; } set { _state = value; Owner?.SyncItem(this); } }
        internal void SetStateSilently(CheckState state) { _state = state; }
        public override string ToString() { return Description ?? base.ToString(); }
    }

    public partial class ItemCheckEventArgs : EventArgs
    {
        public ItemCheckEventArgs(int index, CheckState state) { Index = index; State = state; }
        public int Index { get; }
        public CheckState State { get; }
    }
    public delegate void ItemCheckEventHandler(object sender, ItemCheckEventArgs e);

    public partial class ItemCheckingEventArgs : CancelEventArgs
    {
        public ItemCheckingEventArgs(int index, CheckState newValue, CheckState oldValue) { Index = index; NewValue = newValue; OldValue = oldValue; }
        public int Index { get; }
        public CheckState NewValue { get; set; }
        public CheckState OldValue { get; }
    }
    public delegate void ItemCheckingEventHandler(object sender, ItemCheckingEventArgs e);
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemRadioGroup : RepositoryItem
    {
        public RepositoryItemRadioGroup() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public override string EditorTypeName { get { return "RadioGroup"; } }
        public RadioGroupItemCollection Items { get; } = new RadioGroupItemCollection();
        int _columns;
        public int Columns { get { return _columns; } set { _columns = value; OnPropertiesChanged(); } }
        public bool EnableFocusRect { get; set; }
        public bool AllowAsyncSelection { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        /// <summary>
        /// GlyphAlignment, ItemsLayout, EnableFocusRect and AllowAsyncSelection are only stored and
        /// never change the buttons, which DevExpress lays out and draws according to them.
        /// </summary>
        public RadioGroupItemsLayout ItemsLayout { get; set; }
        public event EventHandler SelectedIndexChanged;
        internal void RaiseSelectedIndexChanged(object sender) { SelectedIndexChanged?.Invoke(sender, EventArgs.Empty); }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            int i = Items.GetItemIndexByValue(editValue);
            return i >= 0 ? Items[i].Description : base.GetDisplayText(format, editValue);
        }
        public override BaseEdit CreateEditor() { var e = new RadioGroup(); e.Properties.Assign(this); return e; }
        /// <summary>
        /// Copies only Items and Columns; the other settings of this class keep their values,
        /// unlike DevExpress, whose Assign copies them as well.
        /// </summary>
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var r = item as RepositoryItemRadioGroup;
            if (r == null) return;
            Items.Clear(); foreach (RadioGroupItem i in r.Items) Items.Add(i);
            _columns = r._columns;
        }
    }
    public enum RadioGroupItemsLayout { Default, Column, Flow }
}

namespace DevExpress.XtraEditors
{
    public partial class RadioGroup : BaseEdit
    {
        bool _building;
        public RadioGroup() { Size = new Size(100, 96); Build(); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemRadioGroup(); }
        protected override Control CreateInnerControl() { return new Panel(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemRadioGroup Properties { get { return (RepositoryItemRadioGroup)base.Properties; } }
        public event EventHandler SelectedIndexChanged { add { Properties.SelectedIndexChanged += value; } remove { Properties.SelectedIndexChanged -= value; } }

        public int SelectedIndex
        {
            get { return Properties.Items.GetItemIndexByValue(EditValue); }
            set { EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value].Value : null; }
        }

        protected internal override void OnPropertiesChanged() { Build(); base.OnPropertiesChanged(); }

        void Build()
        {
            var panel = InnerControl;
            if (panel == null || Properties == null || _building) return;
            _building = true;
            try
            {
                panel.SuspendLayout();
                panel.Controls.Clear();
                int n = Properties.Items.Count;
                int cols = Properties.Columns > 0 ? Properties.Columns : Math.Max(1, n);
                int rows = Math.Max(1, (n + cols - 1) / cols);
                for (int i = 0; i < n; i++)
                {
                    var item = Properties.Items[i];
                    int index = i;
                    var rb = new RadioButton { Text = item.Description, Enabled = item.Enabled && !Properties.ReadOnly, AutoCheck = false, Tag = index };
                    rb.Click += (s, e) => { if (!Properties.ReadOnly) OnInnerChangedByUser(Properties.Items[index].Value); };
                    panel.Controls.Add(rb);
                }
                panel.Resize -= OnPanelResize;
                panel.Resize += OnPanelResize;
                OnPanelResize(panel, EventArgs.Empty);
                panel.ResumeLayout();
            }
            finally { _building = false; }
            PushDisplay();
        }

        void OnPanelResize(object sender, EventArgs e)
        {
            var panel = InnerControl;
            int n = panel.Controls.Count;
            if (n == 0) return;
            int cols = Properties.Columns > 0 ? Properties.Columns : n;
            int rows = Math.Max(1, (n + cols - 1) / cols);
            int w = Math.Max(20, panel.ClientSize.Width / cols), h = Math.Max(18, panel.ClientSize.Height / rows);
            for (int i = 0; i < n; i++) panel.Controls[i].Bounds = new Rectangle((i % cols) * w, (i / cols) * h, w, Math.Min(h, 24));
        }

        protected override void ShowValue(object value)
        {
            var panel = InnerControl;
            if (panel == null) return;
            int sel = Properties.Items.GetItemIndexByValue(value);
            foreach (RadioButton rb in panel.Controls) rb.Checked = (int)rb.Tag == sel;
        }

        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            Properties.RaiseSelectedIndexChanged(this);
        }

        protected override void UpdateReadOnly() { }
    }

    public partial class BaseListBoxControl : ListBox, ISupportInitialize
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public IStyleController StyleController { get; set; }
        /// <summary>
        /// Hides the base property and is only stored, so the list keeps its Windows Forms border;
        /// HotTrackItems, HighlightedItemStyle and ToolTipController are likewise unused here,
        /// unlike DevExpress.
        /// </summary>
        public new DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public bool HotTrackItems { get; set; }
        public bool HighlightedItemStyle { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public object GetItemValue(int index) { return index >= 0 && index < Items.Count ? ValueOf(Items[index]) : null; }
        public void BeginInit() { }
        public void EndInit() { }
        protected virtual object ValueOf(object item)
        {
            var li = item as ListBoxItem;
            if (li != null) return li.Value;
            return string.IsNullOrEmpty(ValueMember) ? item : RepositoryItemLookUpEditBase.GetFieldValue(item, ValueMember);
        }
        public int IndexAtPoint(Point p) { return IndexFromPoint(p); }
        public void UnSelectAll() { ClearSelected(); }
        public void SelectAll() { for (int i = 0; i < Items.Count; i++) SetSelected(i, true); }
    }

    public partial class ListBoxControl : BaseListBoxControl
    {
        public ListBoxControl() { IntegralHeight = false; }
        public object GetItem(int index) { return Items[index]; }
        /// <summary>
        /// Descending sets the same ascending sort as Ascending, since Windows Forms offers only
        /// that, unlike DevExpress, which can sort descending.
        /// </summary>
        public SortOrder SortOrder { get { return Sorted ? SortOrder.Ascending : SortOrder.None; } set { Sorted = value != SortOrder.None; } }
    }

    public partial class ImageListBoxControl : ListBoxControl
    {
        /// <summary>
        /// Only stored: no images are drawn, whereas DevExpress shows each item's ImageIndex image
        /// from this list.
        /// </summary>
        public object ImageList { get; set; }
    }

    public partial class CheckedListBoxControl : CheckedListBox, ISupportInitialize
    {
        bool _syncing;
        public CheckedListBoxControl() { IntegralHeight = false; CheckOnClick = true; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public IStyleController StyleController { get; set; }
        public new DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public bool HotTrackItems { get; set; }
        public new CheckedListBoxItemCollection Items { get { return new CheckedListBoxItemCollection(this); } }
        internal ObjectCollection BaseItems { get { return base.Items; } }

        public new event DevExpress.XtraEditors.Controls.ItemCheckEventHandler ItemCheck;
        public event ItemCheckingEventHandler ItemChecking;

        protected override void OnItemCheck(System.Windows.Forms.ItemCheckEventArgs ice)
        {
            base.OnItemCheck(ice);
            if (_syncing) return;
            var item = base.Items[ice.Index] as CheckedListBoxItem;
            if (ItemChecking != null)
            {
                var c = new ItemCheckingEventArgs(ice.Index, ice.NewValue, ice.CurrentValue);
                ItemChecking(this, c);
                if (c.Cancel) { ice.NewValue = ice.CurrentValue; return; }
                ice.NewValue = c.NewValue;
            }
            item?.SetStateSilently(ice.NewValue);
            ItemCheck?.Invoke(this, new DevExpress.XtraEditors.Controls.ItemCheckEventArgs(ice.Index, ice.NewValue));
        }

        internal void SyncItem(CheckedListBoxItem item)
        {
            int i = base.Items.IndexOf(item);
            if (i < 0) return;
            SetItemCheckState(i, item.CheckState);
        }

        internal void Attach(object item, int index)
        {
            var c = item as CheckedListBoxItem;
            if (c == null) return;
            c.Owner = this;
            _syncing = true;
            try { SetItemCheckState(index, c.CheckState); } finally { _syncing = false; }
        }

        public object GetItemValue(int index)
        {
            var item = base.Items[index];
            var li = item as ListBoxItem;
            return li != null ? li.Value : string.IsNullOrEmpty(ValueMember) ? item : RepositoryItemLookUpEditBase.GetFieldValue(item, ValueMember);
        }
        public object GetItem(int index) { return BaseItems[index]; }
        public int ItemCount { get { return base.Items.Count; } }
        public new bool GetItemChecked(int index) { return GetItemCheckState(index) == CheckState.Checked; }
        public void BeginInit() { }
        public void EndInit() { }
        public void CheckAll() { for (int i = 0; i < base.Items.Count; i++) SetItemChecked(i, true); }
        public void UnCheckAll() { for (int i = 0; i < base.Items.Count; i++) SetItemChecked(i, false); }
    }

    /// <summary>The items of a CheckedListBoxControl (its list box items, with their check states).</summary>
    public partial class CheckedListBoxItemCollection : IEnumerable
    {
        readonly CheckedListBoxControl _owner;
        readonly List<CheckedListBoxItem> _loose;
        public CheckedListBoxItemCollection() { _loose = new List<CheckedListBoxItem>(); }
        internal CheckedListBoxItemCollection(CheckedListBoxControl owner) { _owner = owner; }
        public int Count { get { return _owner != null ? _owner.BaseItems.Count : _loose.Count; } }
        public CheckedListBoxItem this[int index]
        {
            get
            {
                if (_owner == null) return _loose[index];
                var o = _owner.BaseItems[index];
                var c = o as CheckedListBoxItem;
                if (c != null) return c;
                // A plain object in the list comes back wrapped in a new item on each call;
                // setting that item's CheckState finds no matching list entry in SyncItem and has
                // no effect, whereas DevExpress keeps one CheckedListBoxItem per entry.
                c = new CheckedListBoxItem(o, _owner.GetItemText(o), _owner.GetItemCheckState(index)) { Owner = _owner };
                return c;
            }
        }
        public int Add(object item)
        {
            if (_owner == null) { _loose.Add(item as CheckedListBoxItem ?? new CheckedListBoxItem(item)); return _loose.Count - 1; }
            // The object is added as given, so a plain value stays unwrapped (see the indexer
            // above), whereas DevExpress stores a CheckedListBoxItem for every entry.
            int i = _owner.BaseItems.Add(item);
            _owner.Attach(item, i);
            return i;
        }
        public int Add(object value, bool isChecked) { return Add(new CheckedListBoxItem(value, isChecked)); }
        public int Add(object value, string description) { return Add(new CheckedListBoxItem(value, description)); }
        public int Add(object value, string description, CheckState state, bool enabled) { return Add(new CheckedListBoxItem(value, description, state, enabled)); }
        public void AddRange(CheckedListBoxItem[] items) { foreach (var i in items) Add(i); }
        public void AddRange(object[] items) { foreach (var i in items) Add(i); }
        public void Clear() { if (_owner != null) _owner.BaseItems.Clear(); else _loose.Clear(); }
        public void Remove(object item) { if (_owner != null) _owner.BaseItems.Remove(item); else _loose.Remove(item as CheckedListBoxItem); }
        public void RemoveAt(int index) { if (_owner != null) _owner.BaseItems.RemoveAt(index); else _loose.RemoveAt(index); }
        public int IndexOf(object item) { return _owner != null ? _owner.BaseItems.IndexOf(item) : _loose.IndexOf(item as CheckedListBoxItem); }
        public void BeginUpdate() { _owner?.BeginUpdate(); }
        public void EndUpdate() { _owner?.EndUpdate(); }
        public IEnumerator GetEnumerator() { for (int i = 0; i < Count; i++) yield return this[i]; }
        public IEnumerable GetCheckedValues() { var l = new List<object>(); foreach (CheckedListBoxItem i in this) if (i.CheckState == CheckState.Checked) l.Add(i.Value); return l; }
    }
}
