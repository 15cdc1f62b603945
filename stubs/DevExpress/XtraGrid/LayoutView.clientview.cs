// Stand-in for DevExpress.XtraGrid.Views.Layout.ViewInfo.LayoutViewInfo: the view info of a layout view (its client
// rectangle), as ClientView draws its "nothing recorded" text into an empty referrals view.
using System.Drawing;
using DevExpress.XtraGrid.Views.Layout.ViewInfo;

namespace DevExpress.XtraGrid.Views.Layout
{
    public partial class LayoutView
    {
        public override DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo GetViewInfo() => new LayoutViewInfo(this);
    }
}

namespace DevExpress.XtraGrid.Views.Layout.ViewInfo
{
    public partial class LayoutViewInfo : DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo
    {
        public LayoutViewInfo(LayoutView view) : base(view) { ViewRects = new LayoutViewRects(this); }
        public new LayoutView View => (LayoutView)base.View;
        public LayoutViewRects ViewRects { get; private set; }
    }

    public partial class LayoutViewRects
    {
        readonly LayoutViewInfo _info;
        internal LayoutViewRects(LayoutViewInfo info) { _info = info; }
        public Rectangle ClientRect => _info.Bounds;
    }
}
