// Stand-in for DevExpress.XtraBars.MenuDrawMode (DevExpress Bars), pending its owner's version (dx-forms).
namespace DevExpress.XtraBars
{
    public enum MenuDrawMode { Default, LargeImagesText, LargeImagesTextDescription, SmallImagesText }
}
