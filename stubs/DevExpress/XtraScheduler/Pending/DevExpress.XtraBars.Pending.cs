// PENDING (owned by dx-forms): minimal BarCheckItem, BarEditItem and RibbonPageGroup until dx-forms' versions arrive by merge.
using System;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public partial class BarCheckItem : BarItem
    {
        bool _checked;
        public bool Checked
        {
            get { return _checked; }
            set { if (_checked == value) return; _checked = value; Refresh(); CheckedChanged?.Invoke(this, new ItemClickEventArgs(this, null)); }
        }
        public event ItemClickEventHandler CheckedChanged;
        protected override void OnClick(ItemClickEventArgs e) { Checked = !Checked; }
    }

    public partial class BarEditItem : BarItem
    {
        object _value;
        public RepositoryItem Edit { get; set; }
        public object EditValue
        {
            get { return _value; }
            set { if (Equals(_value, value)) return; _value = value; EditValueChanged?.Invoke(this, EventArgs.Empty); }
        }
        public event EventHandler EditValueChanged;
    }
}

namespace DevExpress.XtraBars.Ribbon
{
    public partial class RibbonPageGroup : System.ComponentModel.Component
    {
        public string Name { get; set; }
        public string Text { get; set; }
        public int MergeOrder { get; set; }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
    }
}
