// Stand-in for DevExpress.XtraEditors.TextEdit, ButtonEdit and MemoEdit with their repository items:
// a TextBox host; typing sets EditValue (a number for numeric masks), EditValue shows formatted text;
// ButtonEdit adds its EditorButtons beside the text and raises ButtonClick/ButtonPressed with the button pressed.
using System;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTextEdit : RepositoryItem
    {
        public override string EditorTypeName { get { return "TextEdit"; } }
        public MaskProperties Mask { get; } = new MaskProperties();
        int _maxLength;
        char _passwordChar;
        bool _useSystemPasswordChar;
        public int MaxLength { get { return _maxLength; } set { _maxLength = value; OnPropertiesChanged(); } }
        public char PasswordChar { get { return _passwordChar; } set { _passwordChar = value; OnPropertiesChanged(); } }
        public bool UseSystemPasswordChar { get { return _useSystemPasswordChar; } set { _useSystemPasswordChar = value; OnPropertiesChanged(); } }
        public CharacterCasing CharacterCasing { get; set; }
        public string NullValuePrompt { get; set; }
        public bool NullValuePromptShowForEmptyValue { get; set; }
        public bool ShowNullValuePromptWhenFocused { get; set; }
        public bool ValidateOnEnterKey { get; set; }
        public HorzAlignment HideSelection { get; set; }
        public bool AllowNullInput { get; set; } = true;

        /// <summary>Turns typed text into the value it stands for (numbers for numeric masks).</summary>
        public virtual object ParseText(string text)
        {
            // Typed text that fails to parse comes back unchanged as the edit value, unlike
            // DevExpress, whose numeric mask keeps characters that cannot form a number from being
            // typed.
            if (Mask.MaskType == MaskType.Numeric)
            {
                if (string.IsNullOrWhiteSpace(text)) return null;
                decimal d;
                string t = text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Replace("%", "").Trim();
                return decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, out d) ? (object)d : text;
            }
            if (Mask.MaskType == MaskType.DateTime || Mask.MaskType == MaskType.DateTimeAdvancingCaret)
            {
                DateTime dt;
                if (string.IsNullOrWhiteSpace(text)) return null;
                // DateTime.TryParse reads the text with the current culture and ignores EditMask,
                // whereas DevExpress matches the input against the mask.
                return DateTime.TryParse(text, out dt) ? (object)dt : text;
            }
            return text;
        }

        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            if (Mask.UseMaskAsDisplayFormat && Mask.MaskType == MaskType.Numeric && !string.IsNullOrEmpty(Mask.EditMask) && editValue is IFormattable)
                return ((IFormattable)editValue).ToString(Mask.EditMask, CultureInfo.CurrentCulture);
            return base.GetDisplayText(format, editValue);
        }

        public override BaseEdit CreateEditor() { var e = new TextEdit(); e.Properties.Assign(this); return e; }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var t = item as RepositoryItemTextEdit;
            if (t == null) return;
            _maxLength = t._maxLength; _passwordChar = t._passwordChar; _useSystemPasswordChar = t._useSystemPasswordChar;
            Mask.MaskType = t.Mask.MaskType; Mask.EditMask = t.Mask.EditMask; Mask.UseMaskAsDisplayFormat = t.Mask.UseMaskAsDisplayFormat;
            NullValuePrompt = t.NullValuePrompt; CharacterCasing = t.CharacterCasing;
        }
    }

    public partial class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        public RepositoryItemButtonEdit()
        {
            Buttons.CollectionChanged += (s, e) => OnPropertiesChanged();
        }
        public override string EditorTypeName { get { return "ButtonEdit"; } }
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        TextEditStyles _textEditStyle;
        public TextEditStyles TextEditStyle { get { return _textEditStyle; } set { _textEditStyle = value; OnPropertiesChanged(); } }
        public DevExpress.XtraEditors.Controls.BorderStyles ButtonsStyle { get; set; }

        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;
        internal protected void RaiseButtonClick(object sender, ButtonPressedEventArgs e) { ButtonClick?.Invoke(sender, e); }
        internal protected void RaiseButtonPressed(object sender, ButtonPressedEventArgs e) { ButtonPressed?.Invoke(sender, e); }

        public override BaseEdit CreateEditor() { var e = new ButtonEdit(); e.Properties.Assign(this); return e; }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var b = item as RepositoryItemButtonEdit;
            if (b == null) return;
            Buttons.Clear();
            foreach (EditorButton x in b.Buttons) Buttons.Add(x);
            _textEditStyle = b._textEditStyle; ButtonClick = b.ButtonClick; ButtonPressed = b.ButtonPressed;
        }
    }

    public partial class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public override string EditorTypeName { get { return "MemoEdit"; } }
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
        public bool AcceptsReturn { get; set; } = true;
        public bool AcceptsTab { get; set; }
        public int LinesCount { get; set; }
        public bool UseOptimizedRendering { get; set; }
        public override BaseEdit CreateEditor() { var e = new MemoEdit(); e.Properties.Assign(this); return e; }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class TextEdit : BaseEdit
    {
        public TextEdit()
        {
            var tb = InnerControl as TextBox;
            if (tb != null)
            {
                tb.TextChanged += (s, e) => { if (!IsPushing) OnInnerChangedByUser(Properties.ParseText(tb.Text)); };
                tb.Leave += (s, e) => PushDisplay();
            }
            Size = new Size(100, 20);
        }

        protected override Repository.RepositoryItem CreateRepositoryItem() { return new RepositoryItemTextEdit(); }
        protected override Control CreateInnerControl() { return new TextBoxMaskBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle }; }
        public TextBoxMaskBox MaskBox { get { return InnerControl as TextBoxMaskBox; } }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemTextEdit Properties { get { return (RepositoryItemTextEdit)base.Properties; } }

        protected TextBox TextBox { get { return InnerControl as TextBox; } }

        protected internal override void OnPropertiesChanged()
        {
            var tb = TextBox;
            if (tb != null)
            {
                // A MaxLength of 0 caps the box at 32767 characters in this stub; in DevExpress 0
                // means no limit.
                tb.MaxLength = Properties.MaxLength > 0 ? Properties.MaxLength : 32767;
                tb.PasswordChar = Properties.PasswordChar;
                tb.UseSystemPasswordChar = Properties.UseSystemPasswordChar;
                tb.CharacterCasing = Properties.CharacterCasing;
            }
            base.OnPropertiesChanged();
        }

        protected override void ShowValue(object value)
        {
            var tb = TextBox;
            if (tb == null) return;
            string text = value is string ? (string)value : Properties.GetDisplayText(value);
            if (tb.Text != text) tb.Text = text;
        }

        public int SelectionStart { get { return TextBox.SelectionStart; } set { TextBox.SelectionStart = value; } }
        public int SelectionLength { get { return TextBox.SelectionLength; } set { TextBox.SelectionLength = value; } }
        public string SelectedText { get { return TextBox.SelectedText; } set { TextBox.SelectedText = value; } }
        public int MaxLength { get { return Properties.MaxLength; } set { Properties.MaxLength = value; } }
        public void DeselectAll() { TextBox.DeselectAll(); }
        public void ScrollToCaret() { TextBox.ScrollToCaret(); }
        public void Paste(string text) { TextBox.Paste(text); }
        public void Copy() { TextBox.Copy(); }
        public void Cut() { TextBox.Cut(); }
        public void Undo() { TextBox.Undo(); }
    }

    /// <summary>The text box inside a text editor.</summary>
    public partial class TextBoxMaskBox : TextBox { }

    public partial class ButtonEdit : TextEdit
    {
        readonly Panel _buttons = new Panel { Dock = DockStyle.Right, Width = 0 };

        public ButtonEdit()
        {
            Controls.Add(_buttons);
            _buttons.SendToBack();
            InnerControl.BringToFront();
            BuildButtons();
        }

        protected override Repository.RepositoryItem CreateRepositoryItem() { return new RepositoryItemButtonEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemButtonEdit Properties { get { return (RepositoryItemButtonEdit)base.Properties; } }

        public event ButtonPressedEventHandler ButtonClick { add { Properties.ButtonClick += value; } remove { Properties.ButtonClick -= value; } }
        public event ButtonPressedEventHandler ButtonPressed { add { Properties.ButtonPressed += value; } remove { Properties.ButtonPressed -= value; } }

        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            // Both non-standard styles only make the text read-only here; in DevExpress
            // HideTextEditor hides the text area and leaves just the buttons.
            if (TextBox != null) TextBox.ReadOnly = Properties.ReadOnly || Properties.TextEditStyle != TextEditStyles.Standard;
            BuildButtons();
        }

        /// <summary>Buttons that this editor draws itself (Combo buttons of drop-down editors are their list's own arrow).</summary>
        protected virtual bool ShowsButton(EditorButton b) { return b.Visible && (InnerControl is TextBox || (b.Kind != ButtonPredefines.Combo && b.Kind != ButtonPredefines.DropDown)); }

        void BuildButtons()
        {
            if (_buttons == null) return;
            _buttons.Controls.Clear();
            int w = 0;
            foreach (EditorButton b in Properties.Buttons)
            {
                if (!ShowsButton(b)) continue;
                var btn = new Button { Dock = DockStyle.Right, Width = b.Width > 0 ? b.Width : 20, Enabled = b.Enabled, Image = b.Image, Tag = b, FlatStyle = FlatStyle.Flat };
                btn.Text = b.Image == null ? (string.IsNullOrEmpty(b.Caption) ? ButtonGlyph(b.Kind) : b.Caption) : "";
                btn.Click += (s, e) => PerformClick(b);
                _buttons.Controls.Add(btn);
                w += btn.Width;
            }
            _buttons.Width = w;
        }

        static string ButtonGlyph(ButtonPredefines kind)
        {
            switch (kind)
            {
                case ButtonPredefines.Combo: case ButtonPredefines.DropDown: return "▾";
                case ButtonPredefines.Delete: case ButtonPredefines.Close: case ButtonPredefines.Clear: return "×";
                case ButtonPredefines.Plus: return "+";
                case ButtonPredefines.Minus: return "-";
                case ButtonPredefines.Search: return "?";
                case ButtonPredefines.Glyph: return "";
                default: return "…";
            }
        }

        /// <summary>Presses a button: raises ButtonPressed then ButtonClick with it.</summary>
        public void PerformClick(EditorButton button)
        {
            if (button == null || !button.Enabled || !Enabled) return;
            var e = new ButtonPressedEventArgs(button);
            // Both events fire together from one Click here; in DevExpress ButtonPressed comes
            // when the mouse goes down and ButtonClick only when it is released over the button.
            Properties.RaiseButtonPressed(this, e);
            Properties.RaiseButtonClick(this, e);
            OnEditorButtonClick(button);
        }

        protected virtual void OnEditorButtonClick(EditorButton button) { }
    }

    public partial class MemoEdit : TextEdit
    {
        public MemoEdit()
        {
            var tb = TextBox;
            tb.Multiline = true; tb.AcceptsReturn = true; tb.ScrollBars = ScrollBars.Vertical; tb.WordWrap = true;
            Size = new Size(100, 96);
        }
        protected override Repository.RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemMemoEdit Properties { get { return (RepositoryItemMemoEdit)base.Properties; } }
        protected internal override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            var tb = TextBox;
            // AcceptsReturn is not copied to the box, which keeps the true set in the constructor,
            // so setting it to false has no effect here, unlike DevExpress.
            if (tb != null) { tb.ScrollBars = Properties.ScrollBars; tb.WordWrap = Properties.WordWrap; tb.AcceptsTab = Properties.AcceptsTab; }
        }
        public bool UseOptimizedRendering { get; set; }
        public string[] Lines { get { return TextBox.Lines; } set { TextBox.Lines = value; } }
    }
}
