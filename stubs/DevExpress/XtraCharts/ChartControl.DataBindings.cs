// Stand-in for DevExpress ChartControl.DataBindings, which the chart's designer code sets (to Nothing,
// meaning "no bound points"): reading gives the control's binding collection, setting Nothing
// clears it.
using System.Windows.Forms;

namespace DevExpress.XtraCharts
{
    public partial class ChartControl
    {
        public new ControlBindingsCollection DataBindings
        {
            get { return base.DataBindings; }
            set { if (value == null) base.DataBindings.Clear(); }
        }
    }
}
