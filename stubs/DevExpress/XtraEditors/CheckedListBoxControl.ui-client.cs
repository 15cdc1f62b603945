// Stand-in for DevExpress.XtraEditors.CheckedListBoxControl's SelectionMode, which takes the multiple modes too
// (Windows Forms' CheckedListBox refuses them); the Windows Forms list underneath selects one item at a time.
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
