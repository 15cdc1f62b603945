// Stand-in for DevExpress.XtraEditors types (owner: dx-forms), pending the owner's version; delete when it arrives.
namespace DevExpress.XtraEditors
{
    public enum FindMode { Default, Always, FindClick }
    public enum WaitAnimationOptions { Default, Indicator, Panel }
}
