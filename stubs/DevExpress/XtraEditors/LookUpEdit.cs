// Stand-in for DevExpress.XtraEditors.PopupBaseEdit, LookUpEditBase, LookUpEdit and their repository items:
// a ComboBox host listing the rows of Properties.DataSource (lists, DataTables, XPCollections) by DisplayMember,
// whose EditValue is the chosen row's ValueMember (or the row itself). Text typed that is in no row raises ProcessNewValue.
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
    public partial class LookUpColumnInfo
    {
        public LookUpColumnInfo() { }
        public LookUpColumnInfo(string fieldName) { FieldName = fieldName; Caption = fieldName; }
        public LookUpColumnInfo(string fieldName, string caption) { FieldName = fieldName; Caption = caption; }
        public LookUpColumnInfo(string fieldName, int width) { FieldName = fieldName; Caption = fieldName; Width = width; }
        public LookUpColumnInfo(string fieldName, int width, string caption) { FieldName = fieldName; Width = width; Caption = caption; }
        public LookUpColumnInfo(string fieldName, string caption, int width) { FieldName = fieldName; Caption = caption; Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment)
        { FieldName = fieldName; Caption = caption; Width = width; FormatType = formatType; FormatString = formatString; Visible = visible; Alignment = alignment; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, DevExpress.Data.ColumnSortOrder sortOrder)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment) { SortOrder = sortOrder; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; } = 20;
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; }
        public bool Visible { get; set; } = true;
        public HorzAlignment Alignment { get; set; }
        public DevExpress.Data.ColumnSortOrder SortOrder { get; set; }
    }

    public partial class LookUpColumnInfoCollection : CollectionBase
    {
        public LookUpColumnInfo this[int index] { get { return (LookUpColumnInfo)List[index]; } }
        public LookUpColumnInfo this[string fieldName] { get { foreach (LookUpColumnInfo c in List) if (c.FieldName == fieldName) return c; return null; } }
        public int Add(LookUpColumnInfo column) { return List.Add(column); }
        public void AddRange(LookUpColumnInfo[] columns) { foreach (var c in columns) List.Add(c); }
        public void Remove(LookUpColumnInfo column) { List.Remove(column); }
        public int IndexOf(LookUpColumnInfo column) { return List.IndexOf(column); }
        public int VisibleCount { get { int n = 0; foreach (LookUpColumnInfo c in List) if (c.Visible) n++; return n; } }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        public override string EditorTypeName { get { return "PopupBaseEdit"; } }
        /// <summary>
        /// PopupFormSize, PopupSizeable, PopupResizeMode, ShowDropDown, ImmediatePopup,
        /// ShowPopupShadow and CloseUpKey are stored but never read by this stub, which always
        /// shows the plain ComboBox list.
        /// </summary>
        public Size PopupFormSize { get; set; }
        public Size PopupFormMinSize { get; set; }
        public bool PopupSizeable { get; set; }
        public ResizeMode PopupResizeMode { get; set; }
        public ShowDropDown ShowDropDown { get; set; }
        public bool ImmediatePopup { get; set; }
        public bool AllowDropDownWhenReadOnly { get; set; }
        public DefaultBoolean ShowPopupShadow { get; set; }
        public PopupCloseMode CloseUpKey { get; set; }
        public event CloseUpEventHandler CloseUp;
        public event EventHandler Closed;
        public event EventHandler Popup;
        /// <summary>
        /// This stub never raises QueryCloseUp, so handlers cannot keep the list open. DevExpress
        /// raises it before the popup closes and honours Cancel.
        /// </summary>
        public event CancelEventHandler QueryPopUp;
        public event CancelEventHandler QueryCloseUp;
        internal protected void RaiseCloseUp(object sender, CloseUpEventArgs e) { CloseUp?.Invoke(sender, e); }
        internal protected void RaiseClosed(object sender, EventArgs e) { Closed?.Invoke(sender, e); }
        internal protected void RaisePopup(object sender, EventArgs e) { Popup?.Invoke(sender, e); }
        internal protected bool RaiseQueryPopUp(object sender) { var e = new CancelEventArgs(); QueryPopUp?.Invoke(sender, e); return !e.Cancel; }
    }

    public partial class RepositoryItemLookUpEditBase : RepositoryItemPopupBase
    {
        object _dataSource;
        string _displayMember = "", _valueMember = "";
        IBindingList _bound;

        public override string EditorTypeName { get { return "LookUpEditBase"; } }
        public object DataSource
        {
            get { return _dataSource; }
            set
            {
                if (_bound != null) _bound.ListChanged -= OnListChanged;
                _dataSource = value;
                _bound = ListBindingHelper.GetList(value) as IBindingList;
                if (_bound != null) _bound.ListChanged += OnListChanged;
                OnDataChanged();
            }
        }
        public string DisplayMember { get { return _displayMember; } set { _displayMember = value ?? ""; OnDataChanged(); } }
        public string ValueMember { get { return _valueMember; } set { _valueMember = value ?? ""; OnDataChanged(); } }
        public bool AutoSearchColumnIndex { get; set; }
        public int DropDownRows { get; set; } = 7;
        public bool AcceptEditorTextAsNewValue { get; set; }
        public bool ThrowExceptionOnInvalidLookUpEditValueType { get; set; }
        /// <summary>
        /// SearchMode and PopupFilterMode are never read in this stub. Typed text is matched only
        /// as a whole, on Enter or when the editor is validated, with none of DevExpress's
        /// auto-complete or popup filtering.
        /// </summary>
        public SearchMode SearchMode { get; set; }
        public PopupFilterMode PopupFilterMode { get; set; }

        public event ProcessNewValueEventHandler ProcessNewValue;
        internal protected bool RaiseProcessNewValue(object sender, ProcessNewValueEventArgs e) { ProcessNewValue?.Invoke(sender, e); return e.Handled; }

        void OnListChanged(object sender, ListChangedEventArgs e) { OnDataChanged(); }

        protected void OnDataChanged()
        {
            if (!IsLoading) (OwnerEdit as LookUpEditBase)?.RefreshItems();
        }

        public override void EndInit() { base.EndInit(); OnDataChanged(); }

        /// <summary>The rows of the data source.</summary>
        public IList GetRows()
        {
            var list = ListBindingHelper.GetList(_dataSource) as IList;
            if (list != null) return list;
            var en = ListBindingHelper.GetList(_dataSource) as IEnumerable;
            var rows = new List<object>();
            if (en != null) foreach (var o in en) rows.Add(o);
            return rows;
        }

        /// <summary>The value of a named field (dotted paths allowed) of a row; the row itself for an empty name.</summary>
        public static object GetFieldValue(object row, string field)
        {
            if (string.IsNullOrEmpty(field) || row == null) return row;
            object cur = row;
            foreach (var part in field.Split('.'))
            {
                if (cur == null) return null;
                var drv = cur as System.Data.DataRowView;
                if (drv != null) { cur = drv.Row.Table.Columns.Contains(part) ? drv[part] : null; continue; }
                var dr = cur as System.Data.DataRow;
                if (dr != null) { cur = dr.Table.Columns.Contains(part) ? dr[part] : null; continue; }
                var pd = TypeDescriptor.GetProperties(cur).Find(part, true);
                if (pd == null) return null;
                cur = pd.GetValue(cur);
            }
            return cur is DBNull ? null : cur;
        }

        public object GetRowValue(object row) { return GetFieldValue(row, _valueMember); }

        public string GetRowDisplayText(object row)
        {
            var field = !string.IsNullOrEmpty(_displayMember) ? _displayMember : _valueMember;
            var v = string.IsNullOrEmpty(_displayMember) ? row : GetFieldValue(row, field);
            return v == null ? "" : Convert.ToString(v);
        }

        public static bool KeysEqual(object a, object b)
        {
            if (a is DBNull) a = null;
            if (b is DBNull) b = null;
            if (Equals(a, b)) return true;
            if (a == null || b == null) return false;
            if (a is IConvertible && b is IConvertible && !(a is string) && !(b is string))
                try { return Equals(Convert.ChangeType(a, b.GetType()), b); } catch { }
            return false;
        }

        public object GetDataSourceRowByKeyValue(object keyValue)
        {
            foreach (var row in GetRows()) if (KeysEqual(GetRowValue(row), keyValue)) return row;
            return null;
        }

        public object GetKeyValueByDisplayText(string displayText)
        {
            foreach (var row in GetRows()) if (string.Equals(GetRowDisplayText(row), displayText, StringComparison.CurrentCultureIgnoreCase)) return GetRowValue(row);
            return null;
        }

        public object GetDisplayValueByKeyValue(object keyValue) { var row = GetDataSourceRowByKeyValue(keyValue); return row == null ? null : GetRowDisplayText(row); }
        public object GetKeyValueByDisplayValue(object displayValue) { return GetKeyValueByDisplayText(Convert.ToString(displayValue)); }
        public int GetDataSourceRowIndex(string fieldName, object value)
        {
            var rows = GetRows();
            for (int i = 0; i < rows.Count; i++) if (KeysEqual(GetFieldValue(rows[i], fieldName), value)) return i;
            return -1;
        }
        public bool AllowMouseWheel { get; set; } = true;
        public void ForceInitialize() { OnDataChanged(); }
        public object GetDataSourceValue(string fieldName, int rowIndex)
        {
            var rows = GetRows();
            return rowIndex >= 0 && rowIndex < rows.Count ? GetFieldValue(rows[rowIndex], fieldName) : null;
        }

        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            if (editValue == null || editValue is DBNull) return base.GetDisplayText(format, editValue);
            var row = GetDataSourceRowByKeyValue(editValue);
            return row != null ? GetRowDisplayText(row) : base.GetDisplayText(format, null);
        }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var l = item as RepositoryItemLookUpEditBase;
            if (l == null) return;
            // Copies only the binding members, DataSource and ProcessNewValue handlers.
            // RepositoryItemLookUpEdit adds no override, so an editor from CreateEditor gets no
            // Columns, ShowHeader or DropDownRows, unlike DevExpress's Assign, which copies them.
            _displayMember = l._displayMember; _valueMember = l._valueMember; DataSource = l._dataSource; ProcessNewValue = l.ProcessNewValue;
        }
    }

    public partial class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public override string EditorTypeName { get { return "LookUpEdit"; } }
        /// <summary>
        /// Columns, ShowHeader, ShowFooter, SortColumnIndex and each column's SortOrder have no
        /// effect in this stub. The popup lists DisplayMember texts in data source order, not
        /// DevExpress's multi-column sortable grid.
        /// </summary>
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
        public bool ShowHeader { get; set; } = true;
        public bool ShowFooter { get; set; } = true;
        public bool ShowLines { get; set; } = true;
        public int PopupWidth { get; set; }
        public int SortColumnIndex { get; set; }
        public int BestFitRowCount { get; set; }
        public BestFitMode BestFitMode { get; set; }
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDownHeader { get; } = new AppearanceObject();
        public override BaseEdit CreateEditor() { var e = new LookUpEdit(); e.Properties.Assign(this); return e; }
        public void PopulateColumns()
        {
            Columns.Clear();
            foreach (PropertyDescriptor pd in ListBindingHelper.GetListItemProperties(DataSource)) Columns.Add(new LookUpColumnInfo(pd.Name, pd.DisplayName));
        }
        public object GetDataSourceRowByDisplayValue(object displayValue)
        {
            foreach (var row in GetRows()) if (GetRowDisplayText(row) == Convert.ToString(displayValue)) return row;
            return null;
        }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class PopupBaseEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupBase(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemPopupBase Properties { get { return (RepositoryItemPopupBase)base.Properties; } }
        public event CloseUpEventHandler CloseUp { add { Properties.CloseUp += value; } remove { Properties.CloseUp -= value; } }
        public event EventHandler Closed { add { Properties.Closed += value; } remove { Properties.Closed -= value; } }
        public event EventHandler Popup { add { Properties.Popup += value; } remove { Properties.Popup -= value; } }
        public event CancelEventHandler QueryPopUp { add { Properties.QueryPopUp += value; } remove { Properties.QueryPopUp -= value; } }
        public event CancelEventHandler QueryCloseUp { add { Properties.QueryCloseUp += value; } remove { Properties.QueryCloseUp -= value; } }
        public virtual bool IsPopupOpen { get { var c = InnerControl as ComboBox; return c != null && c.DroppedDown; } }
        /// <summary>
        /// QueryPopUp is asked only here. Opening the list with the mouse or keyboard goes through
        /// the ComboBox DropDown event wired in HookCombo and cannot be cancelled, unlike
        /// DevExpress, which raises QueryPopUp for every opening.
        /// </summary>
        public virtual void ShowPopup()
        {
            if (!Properties.RaiseQueryPopUp(this)) return;
            var c = InnerControl as ComboBox;
            if (c != null) c.DroppedDown = true;
            Properties.RaisePopup(this, EventArgs.Empty);
        }
        public virtual void ClosePopup()
        {
            var c = InnerControl as ComboBox;
            if (c != null) c.DroppedDown = false;
            Properties.RaiseCloseUp(this, new CloseUpEventArgs(EditValue, true));
            Properties.RaiseClosed(this, EventArgs.Empty);
        }
        protected override void OnEditorButtonClick(EditorButton button)
        {
            if (button.Kind == ButtonPredefines.Combo || button.Kind == ButtonPredefines.DropDown) ShowPopup();
        }
        /// <summary>
        /// In this stub, closing the list here raises neither CloseUp nor Closed. DevExpress still
        /// raises Closed when the popup is cancelled.
        /// </summary>
        public void CancelPopup() { var c = InnerControl as ComboBox; if (c != null) c.DroppedDown = false; }

        protected ComboBox Combo { get { return InnerControl as ComboBox; } }

        /// <summary>Wires a hosted ComboBox's drop-down to the popup events.</summary>
        protected void HookCombo(ComboBox c)
        {
            c.DropDown += (s, e) => Properties.RaisePopup(this, EventArgs.Empty);
            // AcceptValue is always true here, and any Value or AcceptValue a CloseUp handler sets
            // is discarded. DevExpress applies the handler's Value to the editor when it is
            // accepted.
            c.DropDownClosed += (s, e) => { Properties.RaiseCloseUp(this, new CloseUpEventArgs(EditValue, true)); Properties.RaiseClosed(this, EventArgs.Empty); };
        }

        protected override void UpdateReadOnly()
        {
            base.UpdateReadOnly();
            var c = Combo;
            if (c != null) c.Enabled = !Properties.ReadOnly || Properties.AllowDropDownWhenReadOnly;
        }
    }

    // An entry of a hosted ComboBox: a row's value and its display text.
    internal sealed class ListEntry
    {
        public ListEntry(object value, string text, object row) { Value = value; Text = text; Row = row; }
        public object Value { get; }
        public string Text { get; }
        public object Row { get; }
        public override string ToString() { return Text; }
    }

    public partial class LookUpEditBase : PopupBaseEdit
    {
        public LookUpEditBase()
        {
            var c = Combo;
            HookCombo(c);
            c.SelectionChangeCommitted += (s, e) => { var it = c.SelectedItem as ListEntry; OnInnerChangedByUser(it?.Value); };
            c.SelectedIndexChanged += (s, e) => { if (!IsPushing && c.SelectedItem is ListEntry) OnInnerChangedByUser(((ListEntry)c.SelectedItem).Value); };
            c.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) AcceptTypedText(); };
            c.Validating += (s, e) => AcceptTypedText();
            Size = new Size(100, 20);
        }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEditBase(); }
        protected override Control CreateInnerControl() { return new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, IntegralHeight = false }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemLookUpEditBase Properties { get { return (RepositoryItemLookUpEditBase)base.Properties; } }
        public event ProcessNewValueEventHandler ProcessNewValue { add { Properties.ProcessNewValue += value; } remove { Properties.ProcessNewValue -= value; } }

        /// <summary>Reloads the list from the data source and shows the current value.</summary>
        protected internal void RefreshItems()
        {
            var c = Combo;
            if (c == null) return;
            c.BeginUpdate();
            try
            {
                c.Items.Clear();
                foreach (var row in Properties.GetRows()) c.Items.Add(new ListEntry(Properties.GetRowValue(row), Properties.GetRowDisplayText(row), row));
            }
            finally { c.EndUpdate(); }
            PushDisplay();
        }

        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            var c = Combo;
            if (c != null)
            {
                var style = Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
                if (c.DropDownStyle != style) { c.DropDownStyle = style; PushDisplay(); }
            }
        }

        protected override void ShowValue(object value)
        {
            var c = Combo;
            if (c == null) return;
            int index = -1;
            for (int i = 0; i < c.Items.Count; i++)
                if (RepositoryItemLookUpEditBase.KeysEqual(((ListEntry)c.Items[i]).Value, value)) { index = i; break; }
            if (c.SelectedIndex != index) c.SelectedIndex = index;
            if (index < 0 && c.DropDownStyle == ComboBoxStyle.DropDown) c.Text = value == null ? "" : Properties.GetDisplayText(value);
        }

        public override string Text
        {
            get { var c = Combo; return c == null ? "" : c.SelectedIndex >= 0 ? c.SelectedItem.ToString() : (EditValue == null ? "" : c.Text); }
            set { var c = Combo; if (c != null && c.DropDownStyle == ComboBoxStyle.DropDown) c.Text = value; }
        }

        /// <summary>Takes text typed into the editor: a row shown with that text, or a new value through ProcessNewValue.</summary>
        protected void AcceptTypedText()
        {
            var c = Combo;
            if (c == null || c.DropDownStyle != ComboBoxStyle.DropDown || IsPushing) return;
            string text = c.Text;
            var selected = c.SelectedItem as ListEntry;
            if (selected != null && selected.Text == text) return;
            // Empty text clears the value only where the editor showed one (a value not in the list shows none).
            if (text == "") { if (selected != null || Properties.GetDisplayText(null, EditValue) != "") OnInnerChangedByUser(null); return; }
            foreach (ListEntry it in c.Items)
                if (string.Equals(it.Text, text, StringComparison.CurrentCultureIgnoreCase)) { OnInnerChangedByUser(it.Value); PushDisplay(); return; }
            var e = new ProcessNewValueEventArgs(text);
            if (Properties.RaiseProcessNewValue(this, e))
            {
                RefreshItems();
                foreach (ListEntry it in c.Items)
                    if (RepositoryItemLookUpEditBase.KeysEqual(it.Value, e.DisplayValue) || string.Equals(it.Text, Convert.ToString(e.DisplayValue), StringComparison.CurrentCultureIgnoreCase))
                    { OnInnerChangedByUser(it.Value); PushDisplay(); return; }
                if (Properties.AcceptEditorTextAsNewValue) OnInnerChangedByUser(e.DisplayValue);
            }
            else if (Properties.AcceptEditorTextAsNewValue) OnInnerChangedByUser(text);
            PushDisplay();
        }

        public object GetSelectedDataRow() { var it = Combo?.SelectedItem as ListEntry; return it?.Row; }
        public int ItemIndex
        {
            get { return Combo?.SelectedIndex ?? -1; }
            set { var c = Combo; if (c != null && value < c.Items.Count) EditValue = value < 0 ? null : ((ListEntry)c.Items[value]).Value; }
        }
    }

    public partial class LookUpEdit : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemLookUpEdit Properties { get { return (RepositoryItemLookUpEdit)base.Properties; } }
        public object GetColumnValue(string fieldName) { return RepositoryItemLookUpEditBase.GetFieldValue(GetSelectedDataRow(), fieldName); }
    }
}
