// Stand-in for DevExpress.XtraEditors.XtraForm (part): a disposed form handles no more window messages. A form made an
// MDI child in its own Load gets a second native window on Mono; that window's late paint messages reach the form after
// it is closed and disposed, where Windows Forms would recreate the handle of a disposed form and throw.
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class XtraForm
    {
        protected override void WndProc(ref Message m)
        {
            if (IsDisposed) return;
            base.WndProc(ref m);
        }
    }
}
