// Stand-in for DevExpress.XtraNavBar.NavBarControl (part): its mouse events carry DXMouseEventArgs, as a DevExpress
// control's do.
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraNavBar
{
    public partial class NavBarControl
    {
        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(DXMouseEventArgs.GetMouseArgs(e)); }
        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(DXMouseEventArgs.GetMouseArgs(e)); }
    }
}
