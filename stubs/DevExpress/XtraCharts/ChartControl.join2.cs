// Stand-in for DevExpress.XtraCharts.ChartControl.ClearSelection(clearHot): the chart holds no selection of
// its own, so it redraws, and forgets the hot-tracked object too when clearHot is set.
namespace DevExpress.XtraCharts
{
    public partial class ChartControl
    {
        public void ClearSelection(bool clearHot)
        {
            if (clearHot) _hot = null;
            Invalidate();
        }
    }
}
