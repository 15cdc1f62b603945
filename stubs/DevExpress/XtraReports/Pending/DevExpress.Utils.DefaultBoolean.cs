// Stand-in for DevExpress.Utils.DefaultBoolean (DevExpress Utils), pending its owner's version (dx-forms).
namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
}
