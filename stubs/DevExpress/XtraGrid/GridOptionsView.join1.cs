// Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsView: Reset puts every view option back to its default.
using System.Reflection;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridOptionsView
    {
        public virtual void Reset()
        {
            var defaults = (GridOptionsView)System.Activator.CreateInstance(GetType(), true);
            foreach (var p in GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance))
                if (p.CanRead && p.CanWrite && p.GetIndexParameters().Length == 0 && p.GetSetMethod() != null)
                    p.SetValue(this, p.GetValue(defaults, null), null);
        }
    }
}
