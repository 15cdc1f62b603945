// Stand-in for DevExpress.XtraEditors CheckedComboBoxEdit, DropDownButton, ProgressBarControl, MarqueeProgressBarControl,
// RichTextEdit and RepositoryItemFontEdit with their repository items.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    /// <summary>Settings of a checked combo box: its items (or data source rows) and the separator of its value.</summary>
    public partial class RepositoryItemCheckedComboBoxEdit : RepositoryItemPopupBase
    {
        object _dataSource;
        public override string EditorTypeName { get { return "CheckedComboBoxEdit"; } }
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
        public object DataSource { get { return _dataSource; } set { _dataSource = value; LoadItems(); } }
        string _display = "", _value = "";
        public string DisplayMember { get { return _display; } set { _display = value ?? ""; LoadItems(); } }
        public string ValueMember { get { return _value; } set { _value = value ?? ""; LoadItems(); } }
        public char SeparatorChar { get; set; } = ',';
        public bool SelectAllItemVisible { get; set; } = true;
        public string SelectAllItemCaption { get; set; }
        public int DropDownRows { get; set; } = 7;
        public bool ShowButtons { get; set; } = true;
        public DefaultBoolean ForceUpdateEditValue { get; set; }

        /// <summary>Makes the items again from the data source rows.</summary>
        void LoadItems()
        {
            if (_dataSource == null) return;
            var list = ListBindingHelper.GetList(_dataSource) as IEnumerable;
            Items.Clear();
            if (list == null) return;
            foreach (var row in list)
            {
                var v = RepositoryItemLookUpEditBase.GetFieldValue(row, _value);
                var d = string.IsNullOrEmpty(_display) ? Convert.ToString(row) : Convert.ToString(RepositoryItemLookUpEditBase.GetFieldValue(row, _display));
                Items.Add(new CheckedListBoxItem(v, d));
            }
            (OwnerEdit as CheckedComboBoxEdit)?.RefreshEditValue();
        }

        /// <summary>The edit value for the checked items: their values joined by the separator.</summary>
        public string GetCheckedValue()
        {
            return string.Join(SeparatorChar + " ", Items.Cast<CheckedListBoxItem>().Where(i => i.CheckState == CheckState.Checked).Select(i => Convert.ToString(i.Value)));
        }

        /// <summary>Checks the items whose values the edit value lists.</summary>
        public void SetCheckedFromValue(object editValue)
        {
            var parts = new HashSet<string>((Convert.ToString(editValue) ?? "").Split(SeparatorChar).Select(p => p.Trim()).Where(p => p != ""));
            foreach (CheckedListBoxItem i in Items) i.CheckState = parts.Contains(Convert.ToString(i.Value)) ? CheckState.Checked : CheckState.Unchecked;
        }

        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var parts = new HashSet<string>((Convert.ToString(editValue) ?? "").Split(SeparatorChar).Select(p => p.Trim()).Where(p => p != ""));
            var shown = Items.Cast<CheckedListBoxItem>().Where(i => parts.Contains(Convert.ToString(i.Value))).Select(i => i.ToString()).ToList();
            if (shown.Count == 0) return parts.Count == 0 ? NullText : Convert.ToString(editValue);
            return string.Join(SeparatorChar + " ", shown);
        }

        public override BaseEdit CreateEditor() { var e = new CheckedComboBoxEdit(); e.Properties.Assign(this); return e; }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var c = item as RepositoryItemCheckedComboBoxEdit;
            if (c == null) return;
            _display = c._display; _value = c._value; SeparatorChar = c.SeparatorChar;
            if (c._dataSource != null) DataSource = c._dataSource;
            else { Items.Clear(); foreach (CheckedListBoxItem i in c.Items) Items.Add(new CheckedListBoxItem(i.Value, i.Description, i.CheckState)); }
        }
    }

    public partial class RepositoryItemProgressBar : RepositoryItem
    {
        public int Minimum { get; set; }
        public int Maximum { get; set; } = 100;
        public int Step { get; set; } = 10;
        public bool ShowTitle { get; set; }
        public bool PercentView { get; set; } = true;
    }

    public partial class RepositoryItemMarqueeProgressBar : RepositoryItem
    {
        bool _stopped;
        public bool Stopped { get { return _stopped; } set { _stopped = value; OnPropertiesChanged(); } }
        /// <summary>
        /// Unlike Stopped, setting this does not call OnPropertiesChanged, so a new speed reaches
        /// the bar only when the properties are next applied, while DevExpress applies it at once.
        /// </summary>
        public int MarqueeAnimationSpeed { get; set; } = 100;
        public bool ShowTitle { get; set; }
    }

    public partial class RepositoryItemRichTextEdit : RepositoryItem
    {
        public override string EditorTypeName { get { return "RichTextEdit"; } }
        public bool ShowCaretInReadOnly { get; set; } = true;
        public DevExpress.XtraRichEdit.DocumentFormat DocumentFormat { get; set; } = DevExpress.XtraRichEdit.DocumentFormat.Rtf;
        public RichTextExportOptions OptionsExport { get; } = new RichTextExportOptions();

        /// <summary>The plain text of a rich text value.</summary>
        public string ConvertEditValueToPlainText(object editValue)
        {
            var s = Convert.ToString(editValue) ?? "";
            if (!s.TrimStart().StartsWith("{\\rtf")) return s;
            using (var box = new RichTextBox())
            {
                try { box.Rtf = s; } catch (ArgumentException) { return s; }
                return box.Text;
            }
        }

        public override string GetDisplayText(FormatInfo format, object editValue) { return ConvertEditValueToPlainText(editValue); }
        public override BaseEdit CreateEditor() { var e = new RichTextEdit(); e.Properties.Assign(this); return e; }
    }


    public partial class RichTextExportOptions
    {
        public RtfExportOptions Rtf { get; } = new RtfExportOptions();
    }

    public partial class RtfExportOptions
    {
        public bool ExportTheme { get; set; }
    }

    public partial class RepositoryItemFontEdit : RepositoryItemComboBox
    {
        public RepositoryItemFontEdit() { foreach (var f in FontFamily.Families) Items.Add(f.Name); }
        public override string EditorTypeName { get { return "FontEdit"; } }
    }
}

namespace DevExpress.XtraEditors
{
    /// <summary>A text box with a drop-down list of check boxes; EditValue is the checked items' values joined by the separator.</summary>
    public partial class CheckedComboBoxEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckedComboBoxEdit { TextEditStyle = TextEditStyles.DisableTextEditor }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemCheckedComboBoxEdit Properties { get { return (RepositoryItemCheckedComboBoxEdit)base.Properties; } }

        protected override void ShowValue(object value)
        {
            var tb = TextBox;
            if (tb != null) tb.Text = Properties.GetDisplayText(value);
        }

        /// <summary>Sets the value and checks the items it lists.</summary>
        public void SetEditValue(object value)
        {
            Properties.SetCheckedFromValue(value);
            EditValue = value is string && (string)value == "" ? null : value;
        }

        /// <summary>Takes the value from the checked items.</summary>
        public void RefreshEditValue()
        {
            var v = Properties.GetCheckedValue();
            EditValue = v == "" ? null : v;
        }

        public void CheckAll() { foreach (CheckedListBoxItem i in Properties.Items) i.CheckState = CheckState.Checked; RefreshEditValue(); }
        public void SetItemCheckState(int index, CheckState state) { Properties.Items[index].CheckState = state; RefreshEditValue(); }

        public override object EditValue
        {
            get { return base.EditValue; }
            set { if (!Equals(value, base.EditValue)) Properties.SetCheckedFromValue(value); base.EditValue = value; }
        }

        public override string Text
        {
            get { return TextBox?.Text ?? ""; }
            set { var tb = TextBox; if (tb != null) tb.Text = value; }
        }

        /// <summary>Shows the items as a list of check boxes; closing it takes the checked items as the value.</summary>
        public override void ShowPopup()
        {
            if (!Properties.RaiseQueryPopUp(this)) return;
            // The list is a plain context menu with one entry per item, and SelectAllItemVisible,
            // SelectAllItemCaption, DropDownRows and ShowButtons are never read, so there is no
            // Select All entry and there are no OK or Cancel buttons, unlike DevExpress, whose
            // popup shows a Select All item by default.
            var menu = new ContextMenuStrip();
            foreach (CheckedListBoxItem item in Properties.Items)
            {
                var i = item;
                var m = new ToolStripMenuItem(i.ToString()) { Checked = i.CheckState == CheckState.Checked, CheckOnClick = true };
                m.CheckedChanged += (s, e) => i.CheckState = m.Checked ? CheckState.Checked : CheckState.Unchecked;
                menu.Items.Add(m);
            }
            // Every way of closing the menu takes the checked items and reports the value as
            // accepted, and each toggle is already written to its item, so a change can't be
            // cancelled, unlike DevExpress, where Cancel keeps the old value.
            menu.Closed += (s, e) => { RefreshEditValue(); Properties.RaiseCloseUp(this, new CloseUpEventArgs(EditValue, true)); Properties.RaiseClosed(this, EventArgs.Empty); };
            Properties.RaisePopup(this, EventArgs.Empty);
            menu.Show(this, new Point(0, Height));
        }
    }

    /// <summary>A button with an arrow part that shows its drop-down menu.</summary>
    public partial class DropDownButton : SimpleButton
    {
        const int ArrowWidth = 16;
        public object DropDownControl { get; set; }
        public bool ShowArrowButton { get; set; } = true;
        public bool ActAsDropDown { get; set; }
        public event EventHandler ArrowButtonClick;

        public void ShowDropDown()
        {
            ArrowButtonClick?.Invoke(this, EventArgs.Empty);
            var p = new Point(0, Height);
            var popup = DropDownControl as DevExpress.XtraBars.PopupMenu;
            if (popup != null) { popup.ShowPopup(PointToScreen(p)); return; }
            // Only a bar PopupMenu or a DXPopupMenu opens here, and any other DropDownControl,
            // such as a popup control container, shows nothing, while DevExpress opens that too.
            var menu = DropDownControl as DevExpress.Utils.Menu.DXPopupMenu;
            menu?.ShowPopup(this, p);
        }

        bool _arrowPressed;
        protected override void OnMouseUp(MouseEventArgs e)
        {
            bool arrow = DropDownControl != null && e.Button == MouseButtons.Left && (ActAsDropDown || (ShowArrowButton && e.X >= Width - ArrowWidth));
            _arrowPressed = arrow;
            base.OnMouseUp(e);
            if (arrow) ShowDropDown();
        }

        protected override void OnClick(EventArgs e)
        {
            if (_arrowPressed) { _arrowPressed = false; return; }
            base.OnClick(e);
        }

        protected override void OnPaint(PaintEventArgs pevent)
        {
            base.OnPaint(pevent);
            if (!ShowArrowButton || DropDownControl == null) return;
            int x = Width - ArrowWidth, y = Height / 2;
            pevent.Graphics.DrawLine(SystemPens.ControlDark, x, 3, x, Height - 4);
            pevent.Graphics.FillPolygon(SystemBrushes.ControlText, new[] { new Point(x + 4, y - 2), new Point(x + 12, y - 2), new Point(x + 8, y + 2) });
        }
    }

    public partial class ProgressBarControl : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemProgressBar(); }
        protected override Control CreateInnerControl() { return new ProgressBar(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemProgressBar Properties { get { return (RepositoryItemProgressBar)base.Properties; } }
        ProgressBar Bar { get { return (ProgressBar)InnerControl; } }
        public int Position { get { return EditValue == null ? 0 : Convert.ToInt32(EditValue); } set { EditValue = value; } }
        public void Increment(int value) { Position += value; }
        public void PerformStep() { Position += Properties.Step; }
        /// <summary>
        /// ShowTitle and PercentView are never read, so no position text is drawn on the bar,
        /// unlike DevExpress, which shows it when ShowTitle is true.
        /// </summary>
        protected override void ShowValue(object value)
        {
            var b = Bar;
            if (b == null) return;
            b.Minimum = Properties.Minimum; b.Maximum = Math.Max(Properties.Minimum, Properties.Maximum);
            int v = value == null ? 0 : Convert.ToInt32(value);
            b.Value = Math.Max(b.Minimum, Math.Min(b.Maximum, v));
        }
        public override string Text { get { return ""; } set { } }
    }

    public partial class MarqueeProgressBarControl : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMarqueeProgressBar(); }
        protected override Control CreateInnerControl() { return new ProgressBar { Style = ProgressBarStyle.Marquee }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemMarqueeProgressBar Properties { get { return (RepositoryItemMarqueeProgressBar)base.Properties; } }
        protected internal override void OnPropertiesChanged()
        {
            var b = InnerControl as ProgressBar;
            if (b != null && Properties != null) { b.Style = Properties.Stopped ? ProgressBarStyle.Blocks : ProgressBarStyle.Marquee; b.MarqueeAnimationSpeed = Properties.MarqueeAnimationSpeed; }
            base.OnPropertiesChanged();
        }
        protected override void ShowValue(object value) { }
        public override string Text { get { return ""; } set { } }
    }

    /// <summary>Shows rich text (RTF) read-only; EditValue is the RTF text.</summary>
    public partial class RichTextEdit : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemRichTextEdit(); }
        protected override Control CreateInnerControl() { return new RichTextBox { ReadOnly = true, BorderStyle = System.Windows.Forms.BorderStyle.None }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemRichTextEdit Properties { get { return (RepositoryItemRichTextEdit)base.Properties; } }
        protected override void ShowValue(object value)
        {
            var box = InnerControl as RichTextBox;
            if (box == null) return;
            var s = Convert.ToString(value) ?? "";
            try { if (s.TrimStart().StartsWith("{\\rtf")) box.Rtf = s; else box.Text = s; } catch (ArgumentException) { box.Text = s; }
        }
    }
}
