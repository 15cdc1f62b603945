// Stand-in for DevExpress.Utils.ToolTipController: a hint shown beside a control.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class ToolTipController
    {
        public void ShowHint(string toolTip, Control control, ToolTipLocation toolTipLocation)
        {
            if (control == null) { ShowHint(toolTip); return; }
            Point p;
            switch (toolTipLocation)
            {
                // Top locations put the tip at the control's top-left corner in this stub, not
                // above it or centred as DevExpress does.
                case ToolTipLocation.TopLeft: case ToolTipLocation.TopCenter: case ToolTipLocation.TopRight: p = new Point(0, 0); break;
                case ToolTipLocation.RightTop: case ToolTipLocation.RightCenter: case ToolTipLocation.RightBottom: p = new Point(control.Width, 0); break;
                default: p = new Point(0, control.Height); break;
            }
            ShowHint(new ToolTipControllerShowEventArgs { ToolTip = toolTip, SelectedControl = control }, control.PointToScreen(p));
        }
    }

    public partial class ToolTipControlInfo
    {
        public ToolTipControlInfo(object obj, string text, string title, ToolTipIconType iconType) { Object = obj; Text = text; Title = title; IconType = iconType; }
    }
}
