// Stand-in for DevExpress.XtraEditors.CheckedListBoxControl (part): the selection mode. Windows Forms' CheckedListBox
// selects one item at a time, so a multiple-selection mode is kept as set and the list selects one item.
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class CheckedListBoxControl
    {
        SelectionMode _selectionMode = SelectionMode.One;
        public new SelectionMode SelectionMode
        {
            get { return _selectionMode; }
            set { _selectionMode = value; base.SelectionMode = value == SelectionMode.None ? SelectionMode.None : SelectionMode.One; }
        }
    }
}
