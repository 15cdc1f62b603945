// Stand-in for DevExpress.XtraLayout.LayoutItem (the base of items that show a control) and
// LayoutControlGroup.CaptionImageVisible (whether the group's caption shows its image).
namespace DevExpress.XtraLayout
{
    public abstract partial class LayoutItem : BaseLayoutItem
    {
    }

    public partial class LayoutControlGroup
    {
        public bool CaptionImageVisible { get; set; } = true;
    }
}
