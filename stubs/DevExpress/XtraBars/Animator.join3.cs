// Stand-in for DevExpress.XtraBars.Controls.Animator: the switch for the fade animation of bar menus
// (the stand-in's menus do not fade, so it is only kept).
namespace DevExpress.XtraBars.Controls
{
    public static partial class Animator
    {
        public static bool AllowFadeAnimation { get; set; } = true;
    }
}
