// Stand-in for DevExpress.XtraScheduler.Drawing.VerticalAppointmentViewInfo (an appointment laid out in a
// day column) and for the scheduler's appointment tool tips: resting the mouse on an appointment asks the
// scheduler's ToolTipController for a hint whose active object is the appointment's view info.
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraScheduler.Drawing;

namespace DevExpress.XtraScheduler.Drawing
{
    public partial class VerticalAppointmentViewInfo : AppointmentViewInfo
    {
        public VerticalAppointmentViewInfo(Appointment appointment, Resource resource, Rectangle bounds) : base(appointment, resource, bounds) { }
    }
}

namespace DevExpress.XtraScheduler
{
    public partial class SchedulerControl
    {
        protected override void OnMouseHover(System.EventArgs e)
        {
            base.OnMouseHover(e);
            var controller = ToolTipController;
            if (controller != null)
            {
                var vi = ActiveView.ViewInfo.CalcHitInfo(PointToClient(Cursor.Position), false).ViewInfo as AppointmentViewInfo;
                if (vi != null)
                    controller.ShowHint(new ToolTipControllerShowEventArgs { SelectedControl = this, SelectedObject = vi, ToolTip = vi.DisplayText }, Cursor.Position);
            }
            ResetMouseEventArgs();
        }
    }
}
