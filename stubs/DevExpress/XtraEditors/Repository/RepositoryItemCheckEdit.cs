// Stand-in for DevExpress.XtraEditors.CheckEdit and RepositoryItemCheckEdit: a CheckBox host whose EditValue is
// ValueChecked / ValueUnchecked / ValueGrayed (True/False by default); radio-group indexes make checks exclusive.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCheckEdit : RepositoryItem
    {
        public override string EditorTypeName { get { return "CheckEdit"; } }
        string _caption = "";
        public string Caption { get { return _caption; } set { _caption = value; OnPropertiesChanged(); } }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public bool AllowGrayed { get; set; }
        public CheckStyles CheckStyle { get; set; }
        public StyleIndeterminate NullStyle { get; set; }
        public int RadioGroupIndex { get; set; } = -1;
        public HorzAlignment GlyphAlignment { get; set; }
        public HorzAlignment CaptionAlignment { get; set; }
        public Image PictureChecked { get; set; }
        public Image PictureUnchecked { get; set; }
        public Image PictureGrayed { get; set; }
        public bool FullFocusRect { get; set; }
        public bool AutoWidth { get; set; }
        public string DisplayValueChecked { get; set; }
        public string DisplayValueUnchecked { get; set; }
        public string DisplayValueGrayed { get; set; }
        public DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo CreateViewInfo() { return new DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo(this); }
        public DevExpress.XtraEditors.ViewInfo.CheckEditPainter CreatePainter() { return new DevExpress.XtraEditors.ViewInfo.CheckEditPainter(); }

        public event EventHandler CheckedChanged;
        /// <summary>
        /// Never raised in this stub; CheckStateOf maps values to states by itself, whereas
        /// DevExpress raises this event so handlers can choose the state for a value.
        /// </summary>
        public event ChangingEventHandler QueryCheckStateByValue;
        internal void RaiseCheckedChanged(object sender, EventArgs e) { CheckedChanged?.Invoke(sender, e); }

        public CheckState CheckStateOf(object value)
        {
            if (value is DBNull) value = null;
            if (ValueEquals(value, ValueChecked)) return CheckState.Checked;
            if (ValueEquals(value, ValueUnchecked)) return CheckState.Unchecked;
            if (value == null && ValueGrayed == null && AllowGrayed) return CheckState.Indeterminate;
            if (value is bool) return (bool)value ? CheckState.Checked : CheckState.Unchecked;
            return NullStyle == StyleIndeterminate.Checked ? CheckState.Checked : NullStyle == StyleIndeterminate.Grayed && AllowGrayed ? CheckState.Indeterminate : CheckState.Unchecked;
        }

        public object ValueOf(CheckState state)
        {
            return state == CheckState.Checked ? ValueChecked : state == CheckState.Unchecked ? ValueUnchecked : ValueGrayed;
        }

        static bool ValueEquals(object a, object b)
        {
            if (Equals(a, b)) return true;
            if (a == null || b == null) return false;
            try { return Equals(Convert.ChangeType(a, b.GetType()), b); } catch { return false; }
        }

        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var s = CheckStateOf(editValue);
            return s == CheckState.Checked ? (DisplayValueChecked ?? "Checked") : s == CheckState.Unchecked ? (DisplayValueUnchecked ?? "Unchecked") : (DisplayValueGrayed ?? "");
        }
        public override BaseEdit CreateEditor() { var e = new CheckEdit(); e.Properties.Assign(this); return e; }

        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var c = item as RepositoryItemCheckEdit;
            if (c == null) return;
            _caption = c._caption; ValueChecked = c.ValueChecked; ValueUnchecked = c.ValueUnchecked; ValueGrayed = c.ValueGrayed;
            AllowGrayed = c.AllowGrayed; CheckStyle = c.CheckStyle; NullStyle = c.NullStyle; CheckedChanged = c.CheckedChanged;
        }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class CheckEdit : BaseEdit
    {
        public CheckEdit()
        {
            var cb = CheckBox;
            cb.CheckStateChanged += (s, e) =>
            {
                if (IsPushing) return;
                OnInnerChangedByUser(Properties.ValueOf(cb.CheckState));
            };
            EditValue = Properties.ValueUnchecked;
            Size = new Size(75, 19);
        }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckEdit(); }
        protected override Control CreateInnerControl() { return new CheckBox { AutoCheck = true }; }
        public new RepositoryItemCheckEdit Properties { get { return (RepositoryItemCheckEdit)base.Properties; } }
        CheckBox CheckBox { get { return (CheckBox)InnerControl; } }

        protected override void ShowValue(object value)
        {
            var cb = CheckBox;
            if (cb == null) return;
            cb.ThreeState = Properties.AllowGrayed;
            cb.CheckState = Properties.CheckStateOf(value);
        }

        protected override void UpdateReadOnly()
        {
            var cb = CheckBox;
            if (cb == null) return;
            cb.AutoCheck = !Properties.ReadOnly;
            cb.Text = Properties.Caption;
            cb.Appearance = System.Windows.Forms.Appearance.Normal;
        }

        protected override void SetText(string value) { Properties.Caption = value; }
        public override string Text { get { return Properties?.Caption ?? ""; } set { if (Properties != null) Properties.Caption = value; } }

        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            Properties.RaiseCheckedChanged(this, EventArgs.Empty);
            if (Checked && Properties.RadioGroupIndex >= 0 && Parent != null)
                foreach (Control c in Parent.Controls)
                {
                    var other = c as CheckEdit;
                    if (other != null && other != this && other.Properties.RadioGroupIndex == Properties.RadioGroupIndex) other.Checked = false;
                }
        }

        public bool Checked
        {
            get { return Properties.CheckStateOf(EditValue) == CheckState.Checked; }
            set { EditValue = value ? Properties.ValueChecked : Properties.ValueUnchecked; }
        }

        public CheckState CheckState
        {
            get { return Properties.CheckStateOf(EditValue); }
            set { EditValue = Properties.ValueOf(value); }
        }

        public event EventHandler CheckedChanged { add { Properties.CheckedChanged += value; } remove { Properties.CheckedChanged -= value; } }
        /// <summary>
        /// Shares the CheckedChanged handler list, so both events fire together on every EditValue
        /// change, unlike DevExpress, where they are separate events.
        /// </summary>
        public event EventHandler CheckStateChanged { add { Properties.CheckedChanged += value; } remove { Properties.CheckedChanged -= value; } }
    }
}
