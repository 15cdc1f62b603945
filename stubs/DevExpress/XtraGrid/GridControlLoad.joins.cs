// Stand-in for DevExpress.XtraGrid.GridControl.Load: raised once, when the grid is first created on screen.
using System;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        bool _loaded;
        public event EventHandler Load;
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (_loaded) return;
            _loaded = true;
            Load?.Invoke(this, EventArgs.Empty);
        }
    }
}
