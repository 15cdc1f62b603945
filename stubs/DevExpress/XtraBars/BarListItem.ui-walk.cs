// Stand-in for DevExpress.XtraBars.BarListItem's Strings collection (part): designers fill it with AddRange of an object
// array, each item shown as its text.
using System;
using System.Collections.Specialized;

namespace DevExpress.XtraBars
{
    public partial class BarListItemStrings : StringCollection
    {
        public void AddRange(object[] items) { foreach (var i in items) Add(Convert.ToString(i)); }
    }
}
