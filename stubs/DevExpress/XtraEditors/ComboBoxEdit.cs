// Stand-in for DevExpress.XtraEditors.ComboBoxEdit, ImageComboBoxEdit, MRUEdit and their items/repository items:
// a ComboBox host whose EditValue is the chosen item (the item's Value for image combo boxes) or the typed text.
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Controls
{
    public partial class ComboBoxItemCollection : CollectionBase
    {
        public event EventHandler CollectionChanged;
        int _lock;
        public object this[int index] { get { return List[index]; } set { List[index] = value; } }
        public int Add(object item) { return List.Add(item); }
        public void AddRange(object[] items) { _lock++; foreach (var i in items) List.Add(i); _lock--; Changed(); }
        public void AddRange(ICollection items) { _lock++; foreach (var i in items) List.Add(i); _lock--; Changed(); }
        public void Insert(int index, object item) { List.Insert(index, item); }
        public void Remove(object item) { List.Remove(item); }
        public bool Contains(object item) { return List.Contains(item); }
        public int IndexOf(object item) { return List.IndexOf(item); }
        public void BeginUpdate() { _lock++; }
        public void EndUpdate() { if (_lock > 0) _lock--; Changed(); }
        void Changed() { if (_lock == 0) CollectionChanged?.Invoke(this, EventArgs.Empty); }
        protected override void OnInsertComplete(int index, object value) { Changed(); }
        protected override void OnRemoveComplete(int index, object value) { Changed(); }
        protected override void OnSetComplete(int index, object oldValue, object newValue) { Changed(); }
        protected override void OnClearComplete() { Changed(); }
    }

    public partial class ImageComboBoxItem
    {
        public ImageComboBoxItem() { }
        public ImageComboBoxItem(object value) { Value = value; Description = Convert.ToString(value); }
        public ImageComboBoxItem(string description) { Description = description; Value = description; }
        public ImageComboBoxItem(string description, object value) { Description = description; Value = value; }
        public ImageComboBoxItem(string description, int imageIndex) { Description = description; Value = description; ImageIndex = imageIndex; }
        public ImageComboBoxItem(string description, object value, int imageIndex) { Description = description; Value = value; ImageIndex = imageIndex; }
        public string Description { get; set; }
        public object Value { get; set; }
        public int ImageIndex { get; set; } = -1;
        public override string ToString() { return Description ?? Convert.ToString(Value); }
    }

    public partial class ImageComboBoxItemCollection : ComboBoxItemCollection
    {
        public new ImageComboBoxItem this[int index] { get { return (ImageComboBoxItem)List[index]; } }
        public void Add(ImageComboBoxItem item) { base.Add(item); }
        public void AddRange(ImageComboBoxItem[] items) { base.AddRange(items); }
        public ImageComboBoxItem GetItem(object value)
        {
            foreach (ImageComboBoxItem i in List) if (RepositoryItemLookUpEditBase.KeysEqual(i.Value, value)) return i;
            return null;
        }
        public void AddEnum(Type enumType) { foreach (var v in Enum.GetValues(enumType)) base.Add(new ImageComboBoxItem(v.ToString(), v)); }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        public RepositoryItemComboBox() { Items.CollectionChanged += (s, e) => (OwnerEdit as ComboBoxEdit)?.RefreshItems(); }
        public override string EditorTypeName { get { return "ComboBoxEdit"; } }
        public virtual ComboBoxItemCollection Items { get; } = new ComboBoxItemCollection();
        /// <summary>
        /// DropDownRows, DropDownItemHeight, CycleOnDblClick, UseCtrlScroll and AutoComplete are
        /// only stored here and never reach the hosted ComboBox. The library applies them to the
        /// dropdown size, double-click cycling, scrolling and autocompletion.
        /// </summary>
        public int DropDownRows { get; set; } = 7;
        public int DropDownItemHeight { get; set; }
        public bool Sorted { get; set; }
        public bool CycleOnDblClick { get; set; } = true;
        public bool UseCtrlScroll { get; set; }
        public bool AutoComplete { get; set; } = true;
        public event ProcessNewValueEventHandler ProcessNewValue;
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        internal bool RaiseProcessNewValue(object sender, ProcessNewValueEventArgs e) { ProcessNewValue?.Invoke(sender, e); return e.Handled; }
        internal void RaiseSelectedIndexChanged(object sender) { SelectedIndexChanged?.Invoke(sender, EventArgs.Empty); SelectedValueChanged?.Invoke(sender, EventArgs.Empty); }
        public override BaseEdit CreateEditor() { var e = new ComboBoxEdit(); e.Properties.Assign(this); return e; }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var c = item as RepositoryItemComboBox;
            if (c == null || c.Items == Items) return;
            Items.Clear();
            foreach (var i in c.Items) Items.Add(i);
        }
    }

    public partial class RepositoryItemImageComboBox : RepositoryItemComboBox
    {
        public override string EditorTypeName { get { return "ImageComboBoxEdit"; } }
        readonly ImageComboBoxItemCollection _items = new ImageComboBoxItemCollection();
        public RepositoryItemImageComboBox() { _items.CollectionChanged += (s, e) => (OwnerEdit as ComboBoxEdit)?.RefreshItems(); }
        public new ImageComboBoxItemCollection Items { get { return _items; } }
        public override ComboBoxItemCollection ItemsBase { get { return _items; } }
        /// <summary>
        /// This stub never draws images: SmallImages, LargeImages, GlyphAlignment and each item's
        /// ImageIndex are only stored. The library shows an item's image next to its description.
        /// </summary>
        public object SmallImages { get; set; }
        public object LargeImages { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var item = _items.GetItem(editValue);
            return item != null ? item.Description : base.GetDisplayText(format, editValue);
        }
        public override BaseEdit CreateEditor() { var e = new ImageComboBoxEdit(); e.Properties.Assign(this); return e; }
    }

    public partial class RepositoryItemComboBox
    {
        /// <summary>The list the editor shows (image combo boxes list their image items).</summary>
        public virtual ComboBoxItemCollection ItemsBase { get { return Items; } }
    }

    public partial class RepositoryItemMRUEdit : RepositoryItemComboBox
    {
        public override string EditorTypeName { get { return "MRUEdit"; } }
        /// <summary>
        /// MaxItemCount and AllowRemoveMRUItems are only stored, and this stub does not add entered
        /// text to Items. The library's MRUEdit puts each new entry at the top of its list and
        /// keeps at most MaxItemCount items.
        /// </summary>
        public int MaxItemCount { get; set; } = 10;
        public bool AllowRemoveMRUItems { get; set; } = true;
    }
}

namespace DevExpress.XtraEditors
{
    public partial class ComboBoxEdit : PopupBaseEdit
    {
        public ComboBoxEdit()
        {
            var c = Combo;
            HookCombo(c);
            c.SelectedIndexChanged += (s, e) =>
            {
                if (IsPushing) return;
                if (c.SelectedIndex >= 0) OnInnerChangedByUser(ItemValue(Properties.ItemsBase[c.SelectedIndex]));
                Properties.RaiseSelectedIndexChanged(this);
            };
            c.TextChanged += (s, e) => { if (!IsPushing && c.SelectedIndex < 0 && c.DropDownStyle == ComboBoxStyle.DropDown) OnInnerChangedByUser(c.Text); };
            c.Validating += (s, e) => AcceptTypedText();
            Size = new Size(100, 20);
        }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemComboBox(); }
        protected override Control CreateInnerControl() { return new ComboBox { DropDownStyle = ComboBoxStyle.DropDown, IntegralHeight = false }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemComboBox Properties { get { return (RepositoryItemComboBox)base.Properties; } }
        public event ProcessNewValueEventHandler ProcessNewValue { add { Properties.ProcessNewValue += value; } remove { Properties.ProcessNewValue -= value; } }
        public event EventHandler SelectedIndexChanged { add { Properties.SelectedIndexChanged += value; } remove { Properties.SelectedIndexChanged -= value; } }
        public event EventHandler SelectedValueChanged { add { Properties.SelectedValueChanged += value; } remove { Properties.SelectedValueChanged -= value; } }

        protected virtual object ItemValue(object item) { return item; }

        internal void RefreshItems()
        {
            var c = Combo;
            if (c == null || Properties == null) return;
            c.BeginUpdate();
            try { c.Items.Clear(); foreach (var i in Properties.ItemsBase) c.Items.Add(i); }
            finally { c.EndUpdate(); }
            PushDisplay();
        }

        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            var c = Combo;
            if (c == null || Properties == null) return;
            var style = Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            if (c.DropDownStyle != style) { c.DropDownStyle = style; PushDisplay(); }
            c.Sorted = Properties.Sorted;
        }

        protected override void ShowValue(object value)
        {
            var c = Combo;
            if (c == null) return;
            if (c.Items.Count != Properties.ItemsBase.Count) { c.Items.Clear(); foreach (var i in Properties.ItemsBase) c.Items.Add(i); }
            int index = -1;
            for (int i = 0; i < Properties.ItemsBase.Count; i++)
                if (RepositoryItemLookUpEditBase.KeysEqual(ItemValue(Properties.ItemsBase[i]), value) || (value is string && Convert.ToString(Properties.ItemsBase[i]) == (string)value && !(this is ImageComboBoxEdit))) { index = i; break; }
            if (c.SelectedIndex != index) c.SelectedIndex = index;
            if (index < 0 && c.DropDownStyle == ComboBoxStyle.DropDown) c.Text = value == null ? "" : Properties.GetDisplayText(value);
        }

        void AcceptTypedText()
        {
            var c = Combo;
            if (c == null || IsPushing || c.DropDownStyle != ComboBoxStyle.DropDown || c.SelectedIndex >= 0 || c.Text == "") return;
            foreach (var i in Properties.ItemsBase) if (Convert.ToString(i) == c.Text) return;
            var e = new ProcessNewValueEventArgs(c.Text);
            if (Properties.RaiseProcessNewValue(this, e)) { RefreshItems(); EditValue = e.DisplayValue; }
        }

        public int SelectedIndex
        {
            get { return Combo?.SelectedIndex ?? -1; }
            set { if (value >= 0 && value < Properties.ItemsBase.Count) EditValue = ItemValue(Properties.ItemsBase[value]); else EditValue = null; }
        }
        public object SelectedItem
        {
            get { int i = SelectedIndex; return i >= 0 ? Properties.ItemsBase[i] : null; }
            set { int i = Properties.ItemsBase.IndexOf(value); SelectedIndex = i; if (i < 0 && value != null && !(this is ImageComboBoxEdit)) EditValue = value; }
        }

        public override string Text
        {
            get { var c = Combo; return c == null ? "" : c.Text; }
            set { if (Properties != null) EditValue = value; }
        }
    }

    public partial class ImageComboBoxEdit : ComboBoxEdit
    {
        public ImageComboBoxEdit() { if (Combo != null) Combo.DropDownStyle = ComboBoxStyle.DropDownList; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemImageComboBox { TextEditStyle = TextEditStyles.DisableTextEditor }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemImageComboBox Properties { get { return (RepositoryItemImageComboBox)base.Properties; } }
        protected override object ItemValue(object item) { var i = item as ImageComboBoxItem; return i != null ? i.Value : item; }
        public new ImageComboBoxItem SelectedItem { get { return base.SelectedItem as ImageComboBoxItem; } set { base.SelectedItem = value; } }
    }

    public partial class MRUEdit : ComboBoxEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMRUEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemMRUEdit Properties { get { return (RepositoryItemMRUEdit)base.Properties; } }
    }
}
