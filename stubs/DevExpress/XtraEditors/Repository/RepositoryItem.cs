// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItem, RepositoryItemCollection and PersistentRepository:
// the settings and events of an editor, shared by a standalone editor and by in-place (grid) editors.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItem : Component, ISupportInitialize
    {
        public RepositoryItem() { }

        public BaseEdit OwnerEdit { get; internal set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public bool AutoHeight { get; set; } = true;
        public bool AllowFocused { get; set; } = true;
        public BorderStyles BorderStyle { get; set; }
        public EditValueChangedFiringMode EditValueChangedFiringMode { get; set; }
        public int EditValueChangedDelay { get; set; }
        public bool UseReadOnlyAppearance { get; set; } = true;
        public DefaultBoolean AllowHtmlDraw { get; set; }
        public ContextMenuStrip ContextMenuStrip { get; set; }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public virtual string EditorTypeName { get { return "BaseEdit"; } }
        public ExportMode ExportMode { get; set; }

        bool _readOnly;
        public bool ReadOnly { get { return _readOnly; } set { _readOnly = value; OnPropertiesChanged(); } }

        string _nullText = "";
        public virtual string NullText { get { return _nullText; } set { _nullText = value; OnPropertiesChanged(); } }

        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;
        public event CustomDisplayTextEventHandler CustomDisplayText;
        public event ConvertEditValueEventHandler ParseEditValue;
        public event ConvertEditValueEventHandler FormatEditValue;
        public event EventHandler Enter;
        public event EventHandler Leave;
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;
        public event KeyPressEventHandler KeyPress;
        public event CancelEventHandler Validating;

        internal protected void RaiseEditValueChanged(object sender, EventArgs e) { EditValueChanged?.Invoke(sender, e); }
        internal protected void RaiseEditValueChanging(object sender, ChangingEventArgs e) { EditValueChanging?.Invoke(sender, e); }
        internal protected void RaiseEnter(object sender, EventArgs e) { Enter?.Invoke(sender, e); }
        internal protected void RaiseLeave(object sender, EventArgs e) { Leave?.Invoke(sender, e); }
        internal protected void RaiseClick(object sender, EventArgs e) { Click?.Invoke(sender, e); }
        internal protected void RaiseDoubleClick(object sender, EventArgs e) { DoubleClick?.Invoke(sender, e); }
        internal protected void RaiseKeyDown(object sender, KeyEventArgs e) { KeyDown?.Invoke(sender, e); }
        internal protected void RaiseKeyUp(object sender, KeyEventArgs e) { KeyUp?.Invoke(sender, e); }
        internal protected void RaiseKeyPress(object sender, KeyPressEventArgs e) { KeyPress?.Invoke(sender, e); }
        internal protected void RaiseValidating(object sender, CancelEventArgs e) { Validating?.Invoke(sender, e); }

        internal protected object RaiseParseEditValue(object value)
        {
            if (ParseEditValue == null) return value;
            var e = new ConvertEditValueEventArgs(value);
            ParseEditValue(OwnerEdit ?? (object)this, e);
            return e.Value;
        }

        internal protected object RaiseFormatEditValue(object value)
        {
            if (FormatEditValue == null) return value;
            var e = new ConvertEditValueEventArgs(value);
            FormatEditValue(OwnerEdit ?? (object)this, e);
            return e.Value;
        }

        // The text an editor with these settings shows for a value (also used for grid cells).
        public virtual string GetDisplayText(object editValue) { return GetDisplayText(DisplayFormat, editValue); }

        public virtual string GetDisplayText(FormatInfo format, object editValue)
        {
            editValue = RaiseFormatEditValue(editValue);
            string text = editValue == null || editValue is DBNull ? NullText : (format ?? DisplayFormat).GetDisplayText(editValue);
            if (CustomDisplayText != null)
            {
                var e = new CustomDisplayTextEventArgs(editValue, text);
                CustomDisplayText(OwnerEdit ?? (object)this, e);
                text = e.DisplayText;
            }
            return text;
        }

        // Makes a new editor of this item's kind with a copy of its settings (used by in-place editors).
        public virtual BaseEdit CreateEditor()
        {
            var e = new BaseEdit();
            e.AssignProperties(this);
            return e;
        }

        /// <summary>
        /// Only the name, read-only flag, null text, AutoHeight, Appearance, the two formats and
        /// the events are copied; AppearanceDisabled, AppearanceFocused, AppearanceReadOnly,
        /// BorderStyle, AllowFocused and the other settings keep this item's own values, unlike
        /// DevExpress, whose Assign copies all of the item's settings. ReadOnly and NullText are
        /// set through their fields, so the owning editor is not notified until a later
        /// OnPropertiesChanged.
        /// </summary>
        public virtual void Assign(RepositoryItem item)
        {
            if (item == null) return;
            Name = item.Name; _readOnly = item._readOnly; _nullText = item._nullText; AutoHeight = item.AutoHeight;
            Appearance.Assign(item.Appearance); DisplayFormat.Assign(item.DisplayFormat); EditFormat.Assign(item.EditFormat);
            EditValueChanged = item.EditValueChanged; EditValueChanging = item.EditValueChanging; CustomDisplayText = item.CustomDisplayText;
            ParseEditValue = item.ParseEditValue; FormatEditValue = item.FormatEditValue; Enter = item.Enter; Leave = item.Leave;
            Click = item.Click; DoubleClick = item.DoubleClick; KeyDown = item.KeyDown; KeyUp = item.KeyUp; KeyPress = item.KeyPress; Validating = item.Validating;
        }

        int _updateCount;
        public virtual void BeginInit() { _updateCount++; }
        public virtual void EndInit() { if (_updateCount > 0) _updateCount--; OnPropertiesChanged(); }
        public virtual void BeginUpdate() { _updateCount++; }
        public virtual void EndUpdate() { if (_updateCount > 0) _updateCount--; OnPropertiesChanged(); }
        public bool IsLoading { get { return _updateCount > 0; } }

        // Tells the owning editor that a setting changed so that it shows it.
        protected internal virtual void OnPropertiesChanged()
        {
            if (_updateCount == 0) OwnerEdit?.OnPropertiesChanged();
        }
    }

    public enum ExportMode { Default, Value, DisplayText, Image }

    public partial class RepositoryItemCollection : CollectionBase
    {
        public RepositoryItem this[int index] { get { return (RepositoryItem)List[index]; } }
        public RepositoryItem this[string name] { get { foreach (RepositoryItem i in List) if (i.Name == name) return i; return null; } }
        public int Add(RepositoryItem item) { return List.Contains(item) ? List.IndexOf(item) : List.Add(item); }
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) Add(i); }
        public void Remove(RepositoryItem item) { List.Remove(item); }
        public bool Contains(RepositoryItem item) { return List.Contains(item); }
        public int IndexOf(RepositoryItem item) { return List.IndexOf(item); }
    }

    public partial class PersistentRepository : Component
    {
        public PersistentRepository() { }
        public PersistentRepository(IContainer container) { container?.Add(this); }
        public RepositoryItemCollection Items { get; } = new RepositoryItemCollection();
    }

    // Editors and grids that keep their own repository items.
    public partial class EditorsRepositoryBase : Component
    {
        public RepositoryItemCollection Items { get; } = new RepositoryItemCollection();
    }
}
