// Stand-in for DevExpress.Utils.Menu.DXMenuItem: the item's super tooltip (kept for the menu's host).
namespace DevExpress.Utils.Menu
{
    public partial class DXMenuItem
    {
        public DevExpress.Utils.SuperToolTip SuperTip { get; set; }
    }
}
