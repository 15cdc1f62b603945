// Stand-in for DevExpress.XtraEditors: SpinEdit.ValueChanged and DateEdit.DateTimeChanged, raised whenever the
// editor's value changes (after EditValueChanged).
using System;

namespace DevExpress.XtraEditors
{
    public partial class SpinEdit
    {
        public event EventHandler ValueChanged;
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); ValueChanged?.Invoke(this, EventArgs.Empty); }
    }

    public partial class DateEdit
    {
        public event EventHandler DateTimeChanged;
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); DateTimeChanged?.Invoke(this, EventArgs.Empty); }
    }
}
