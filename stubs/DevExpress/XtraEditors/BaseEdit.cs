// Stand-in for DevExpress.XtraEditors.BaseEdit: an editor control that hosts a Windows Forms control, keeps an
// EditValue (raising EditValueChanging/EditValueChanged), and takes its settings and events from its Properties.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public partial class BaseEdit : BaseControl
    {
        RepositoryItem _properties;
        object _editValue;
        object _oldEditValue;
        bool _pushing;
        Control _inner;
        static ErrorProvider _errors;

        public BaseEdit()
        {
            _properties = CreateRepositoryItem();
            _properties.OwnerEdit = this;
            _inner = CreateInnerControl();
            if (_inner != null)
            {
                _inner.Dock = DockStyle.Fill;
                _inner.KeyDown += (s, e) => OnKeyDown(e);
                _inner.KeyUp += (s, e) => OnKeyUp(e);
                _inner.KeyPress += (s, e) => OnKeyPress(e);
                _inner.Click += (s, e) => OnClick(e);
                _inner.DoubleClick += (s, e) => OnDoubleClick(e);
                _inner.MouseDown += (s, e) => OnMouseDown(e);
                _inner.MouseUp += (s, e) => OnMouseUp(e);
                _inner.MouseMove += (s, e) => OnMouseMove(e);
                Controls.Add(_inner);
            }
            SetStyle(ControlStyles.Selectable, true);
        }

        protected virtual RepositoryItem CreateRepositoryItem() { return new RepositoryItem(); }
        protected virtual Control CreateInnerControl() { return null; }

        /// <summary>The hosted Windows Forms control.</summary>
        protected Control InnerControl { get { return _inner; } }

        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public RepositoryItem Properties { get { return _properties; } }
        public virtual string EditorTypeName { get { return _properties.EditorTypeName; } }

        internal void AssignProperties(RepositoryItem item) { _properties.Assign(item); OnPropertiesChanged(); }

        protected internal virtual void OnPropertiesChanged()
        {
            UpdateReadOnly();
            PushDisplay();
        }

        protected virtual void UpdateReadOnly()
        {
            var tb = _inner as TextBoxBase;
            if (tb != null) tb.ReadOnly = _properties.ReadOnly;
        }

        // ---- value ----
        [Bindable(true)]
        public virtual object EditValue
        {
            get { return _editValue; }
            set { SetEditValue(value, false); }
        }

        public object OldEditValue { get { return _oldEditValue; } }
        public bool IsModified { get; set; }

        /// <summary>Sets the value, raising EditValueChanging (which may cancel it) and EditValueChanged.</summary>
        protected bool SetEditValue(object value, bool fromUser)
        {
            if (value is DBNull) value = null;
            if (Equals(value, _editValue)) { if (!fromUser) PushDisplay(); return true; }
            var changing = new ChangingEventArgs(_editValue, value);
            _properties.RaiseEditValueChanging(this, changing);
            if (changing.Cancel) { PushDisplay(); return false; }
            _oldEditValue = _editValue;
            _editValue = changing.NewValue;
            if (fromUser) IsModified = true;
            if (!fromUser || !Equals(changing.NewValue, value)) PushDisplay();
            OnEditValueChanged();
            return true;
        }

        protected virtual void OnEditValueChanged()
        {
            _properties.RaiseEditValueChanged(this, EventArgs.Empty);
            base.OnTextChanged(EventArgs.Empty);
        }

        /// <summary>Called by subclasses when the user changed the hosted control.</summary>
        protected void OnInnerChangedByUser(object value)
        {
            if (_pushing) return;
            SetEditValue(_properties.RaiseParseEditValue(value), true);
        }

        /// <summary>Shows the current value in the hosted control.</summary>
        protected void PushDisplay()
        {
            if (_pushing) return;
            _pushing = true;
            try { ShowValue(_editValue); }
            finally { _pushing = false; }
        }

        protected bool IsPushing { get { return _pushing; } }

        protected virtual void ShowValue(object value)
        {
            if (_inner != null) _inner.Text = _properties.GetDisplayText(value);
        }

        public override string Text
        {
            get { return _inner != null ? _inner.Text : _properties == null ? "" : _properties.GetDisplayText(_editValue); }
            set { if (_properties != null) SetText(value); }
        }

        protected virtual void SetText(string value) { EditValue = value; }

        public virtual void Reset() { EditValue = null; }
        public virtual void SelectAll() { (_inner as TextBoxBase)?.SelectAll(); }
        public virtual bool DoValidate() { return DoValidate(PopupCloseMode.Normal); }
        public virtual bool DoValidate(PopupCloseMode closeMode)
        {
            var e = new CancelEventArgs();
            _properties.RaiseValidating(this, e);
            if (!e.Cancel) OnValidating(e);
            if (e.Cancel) return false;
            OnValidated(EventArgs.Empty);
            return true;
        }

        public bool ReadOnly { get { return _properties.ReadOnly; } set { _properties.ReadOnly = value; } }
        public bool InplaceType { get; set; }
        public bool CausesValidationInner { get; set; }
        public BorderStyles BorderStyle { get { return _properties.BorderStyle; } set { _properties.BorderStyle = value; } }
        public bool EnterMoveNextControl { get; set; }

        // ---- error text (shown next to the editor) ----
        string _errorText;
        public string ErrorText
        {
            get { return _errorText ?? ""; }
            set
            {
                _errorText = value;
                // This stub shows error text through one Windows Forms ErrorProvider shared by
                // every editor, beside the control, and only stores ErrorIconAlignment, ErrorImage
                // and ErrorIcon. The library draws its own error icon inside the editor, placed by
                // ErrorIconAlignment.
                if (_errors == null) _errors = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };
                _errors.SetError(this, value ?? "");
            }
        }
        public ErrorIconAlignment ErrorIconAlignment { get; set; }
        public Image ErrorImage { get; set; }
        public Image ErrorIcon { get; set; }

        // ---- focus and events forwarded from the hosted control and to the Properties ----
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (_inner != null && _inner.CanFocus) _inner.Focus(); }
        protected override void OnEnter(EventArgs e) { base.OnEnter(e); _properties.RaiseEnter(this, e); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); _properties.RaiseLeave(this, e); }
        protected override void OnClick(EventArgs e) { base.OnClick(e); _properties.RaiseClick(this, e); }
        protected override void OnDoubleClick(EventArgs e) { base.OnDoubleClick(e); _properties.RaiseDoubleClick(this, e); }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            _properties.RaiseKeyDown(this, e);
            if (!e.Handled && EnterMoveNextControl && e.KeyCode == Keys.Enter) Parent?.SelectNextControl(this, true, true, true, true);
        }
        protected override void OnKeyUp(KeyEventArgs e) { base.OnKeyUp(e); _properties.RaiseKeyUp(this, e); }
        protected override void OnKeyPress(KeyPressEventArgs e) { base.OnKeyPress(e); _properties.RaiseKeyPress(this, e); }
        protected override void OnValidating(CancelEventArgs e) { base.OnValidating(e); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); }

        public event EventHandler EditValueChanged { add { _properties.EditValueChanged += value; } remove { _properties.EditValueChanged -= value; } }
        public event ChangingEventHandler EditValueChanging { add { _properties.EditValueChanging += value; } remove { _properties.EditValueChanging -= value; } }
        public event CustomDisplayTextEventHandler CustomDisplayText { add { _properties.CustomDisplayText += value; } remove { _properties.CustomDisplayText -= value; } }
        public event ConvertEditValueEventHandler ParseEditValue { add { _properties.ParseEditValue += value; } remove { _properties.ParseEditValue -= value; } }
        public event ConvertEditValueEventHandler FormatEditValue { add { _properties.FormatEditValue += value; } remove { _properties.FormatEditValue -= value; } }
        /// <summary>
        /// This stub never raises InvalidValue or Modified. The library raises Modified when the
        /// user changes the value and InvalidValue when validation of the value fails.
        /// </summary>
        public event InvalidValueExceptionEventHandler InvalidValue;
        public event EventHandler Modified;

        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); }
        public override void BeginInit() { _properties.BeginInit(); }
        public override void EndInit() { _properties.EndInit(); }
        public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; if (_inner != null) _inner.BackColor = value; } }
        public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; if (_inner != null) _inner.ForeColor = value; } }
    }
}
