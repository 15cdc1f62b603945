// Stand-in for DevExpress.XtraEditors.Controls.CheckedListBoxItem's (value, check state) constructor.
using System.Windows.Forms;

namespace DevExpress.XtraEditors.Controls
{
    public partial class CheckedListBoxItem
    {
        public CheckedListBoxItem(object value, CheckState checkState) : base(value) { _state = checkState; }
    }
}
