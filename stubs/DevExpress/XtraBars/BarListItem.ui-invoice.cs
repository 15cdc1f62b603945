// Stand-in for DevExpress.XtraBars.BarListItem's Strings (part): the list's texts, which designers fill with
// AddRange(New Object() {...}).
using System.Collections.Specialized;

namespace DevExpress.XtraBars
{
    public partial class BarListItemStrings : StringCollection
    {
        public void AddRange(object[] items) { foreach (var i in items) Add(i == null ? null : i.ToString()); }
    }
}
