// Stand-in for DevExpress.XtraScheduler.SchedulerPopupMenu / SchedulerMenuItem: the scheduler's context menu that the
// program changes in PopupMenuShowing, shown as a Windows Forms ContextMenuStrip.
using System;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils.Menu;

namespace DevExpress.XtraScheduler
{
    public partial class SchedulerMenuItem : DXMenuItem
    {
        public SchedulerMenuItem(SchedulerMenuItemId id, string caption, Action action) : base(caption)
        {
            Id = id;
            if (action != null) Click += (s, e) => action();
        }
        public SchedulerMenuItemId Id { get; private set; }
    }

    public partial class SchedulerPopupMenu : DXPopupMenu
    {
        public SchedulerPopupMenu(SchedulerMenuItemId id) { Id = id; }
        public SchedulerMenuItemId Id { get; internal set; }

        internal SchedulerMenuItem AddItem(SchedulerMenuItemId id, string caption, Action action)
        {
            var item = new SchedulerMenuItem(id, caption, action);
            Items.Add(item);
            return item;
        }

        static SchedulerMenuItemId IdOf(DXMenuItem item)
        {
            var s = item as SchedulerMenuItem;
            if (s != null) return s.Id;
            var p = item as SchedulerPopupMenu;
            return p != null ? p.Id : SchedulerMenuItemId.Custom;
        }

        /// <summary>The scheduler's own item of an id, searched in sub-menus too (Nothing if absent).</summary>
        public DXMenuItem GetMenuItemById(SchedulerMenuItemId id) { return GetMenuItemById(this, id, true); }
        public static DXMenuItem GetMenuItemById(DXSubMenuItem menu, SchedulerMenuItemId id, bool recursive)
        {
            foreach (DXMenuItem item in menu.Items)
            {
                if (IdOf(item) == id && id != SchedulerMenuItemId.Custom) return item;
                var sub = item as DXSubMenuItem;
                if (recursive && sub != null)
                {
                    var found = GetMenuItemById(sub, id, true);
                    if (found != null) return found;
                }
            }
            return null;
        }

        /// <summary>The sub-menu of an id (Nothing if absent).</summary>
        public SchedulerPopupMenu GetPopupMenuById(SchedulerMenuItemId id) { return GetMenuItemById(id) as SchedulerPopupMenu; }

        /// <summary>Removes the scheduler's item of an id; returns whether it was there.</summary>
        public bool RemoveMenuItem(SchedulerMenuItemId id)
        {
            var item = GetMenuItemById(this, id, false);
            if (item == null) return false;
            Items.Remove(item);
            return true;
        }

        /// <summary>Moves an item of this menu to a position.</summary>
        public void MoveMenuItem(DXMenuItem item, int index)
        {
            if (item == null || !Items.Contains(item)) return;
            Items.Remove(item);
            Items.Insert(Math.Max(0, Math.Min(index, Items.Count)), item);
        }

        internal ContextMenuStrip ToContextMenuStrip()
        {
            var strip = new ContextMenuStrip();
            RaiseBeforePopup();
            Fill(strip.Items);
            return strip;
        }
    }
}
