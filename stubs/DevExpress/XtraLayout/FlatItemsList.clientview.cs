// Stand-in for DevExpress.XtraLayout.Helpers.FlatItemsList: a layout item and, for a group (tabbed groups included),
// every item inside it, as ClientView removes an item with all it holds.
using System.Collections.Generic;

namespace DevExpress.XtraLayout.Helpers
{
    public partial class FlatItemsList
    {
        public List<BaseLayoutItem> GetItemsList(BaseLayoutItem item)
        {
            var list = new List<BaseLayoutItem>();
            Add(item, list);
            return list;
        }

        static void Add(BaseLayoutItem item, List<BaseLayoutItem> list)
        {
            if (item == null || list.Contains(item)) return;
            list.Add(item);
            if (item is TabbedGroup tabbed) foreach (BaseLayoutItem page in tabbed.TabPages) Add(page, list);
            if (item is LayoutGroup group) foreach (BaseLayoutItem child in group.Items) Add(child, list);
        }
    }
}
