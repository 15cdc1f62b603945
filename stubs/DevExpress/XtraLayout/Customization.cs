// Stand-in for DevExpress.XtraLayout customization pieces: ILayoutControl, the layout context menu (PopupMenuShowing with
// the item under the mouse) and DevExpress.XtraLayout.Localization (LayoutStringId, LayoutLocalizer).
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils.Menu;
using DevExpress.XtraLayout.Localization;

namespace DevExpress.XtraLayout
{
    public partial interface ILayoutControl
    {
        bool EnableCustomizationMode { get; set; }
    }

    public partial class BaseLayoutItemHitInfo
    {
        public BaseLayoutItemHitInfo(BaseLayoutItem item, Point point) { Item = item; HitPoint = point; }
        public BaseLayoutItem Item { get; }
        public Point HitPoint { get; }
    }

    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(DXPopupMenu menu, BaseLayoutItemHitInfo hitInfo) { Menu = menu; HitInfo = hitInfo; }
        public DXPopupMenu Menu { get; }
        public BaseLayoutItemHitInfo HitInfo { get; }
        public bool Allow { get; set; } = true;
        public Point Point { get { return HitInfo.HitPoint; } }
    }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    public partial class LayoutControl : ILayoutControl
    {
        bool _customization;
        bool ILayoutControl.EnableCustomizationMode { get { return _customization; } set { _customization = value; } }
        public event PopupMenuShowingEventHandler PopupMenuShowing;

        /// <summary>The item whose bounds hold a point of this control (its control or caption).</summary>
        public BaseLayoutItem CalcHitInfoItem(Point point)
        {
            var c = GetChildAtPoint(point);
            if (c == null) return null;
            foreach (BaseLayoutItem i in Items)
            {
                var ci = i as LayoutControlItem;
                if (ci != null && ci.Control == c) return i;
                if (GetCaptionControl(i) == c) return i;
            }
            return null;
        }

        /// <summary>Opens the layout context menu (hide, rename) for the item at a point, after PopupMenuShowing.</summary>
        public void ShowContextMenu(Point point)
        {
            var item = CalcHitInfoItem(point);
            // The menu built here holds only Hide and Rename. The DevExpress customization menu
            // also offers other items, such as hiding item text and locking sizes.
            var menu = new DXPopupMenu();
            var hide = new DXMenuItem(LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemHide), (s, a) => item?.HideToCustomization());
            var rename = new DXMenuItem(LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemTextChange), (s, a) => RenameItem(item));
            hide.Enabled = rename.Enabled = item != null;
            menu.Items.Add(hide);
            menu.Items.Add(rename);
            var e = new PopupMenuShowingEventArgs(menu, new BaseLayoutItemHitInfo(item, point));
            PopupMenuShowing?.Invoke(this, e);
            if (e.Allow && menu.Items.Count > 0) menu.ShowPopup(this, point);
        }

        void RenameItem(BaseLayoutItem item)
        {
            if (item == null) return;
            using (var f = new Form { Text = LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemTextChange), Size = new Size(280, 110), FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent })
            {
                var tb = new TextBox { Text = item.Text, Dock = DockStyle.Top };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
                f.Controls.Add(tb); f.Controls.Add(ok); f.AcceptButton = ok;
                if (f.ShowDialog(FindForm()) == DialogResult.OK) item.Text = tb.Text;
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button == MouseButtons.Right && AllowCustomization && _customization) ShowContextMenu(e.Location);
        }
    }
}

namespace DevExpress.XtraLayout.Localization
{
    public enum LayoutStringId { MenuItemHide, MenuItemTextChange, MenuItemHideText, MenuItemShowText, MenuItemCustomize, MenuItemLockSize, MenuItemUnLockSize }

    /// <summary>The texts of the layout control's own menus.</summary>
    public partial class LayoutLocalizer
    {
        static LayoutLocalizer _active;
        public static LayoutLocalizer Active { get { return _active ?? (_active = new LayoutLocalizer()); } set { _active = value; } }
        public virtual string GetLocalizedString(LayoutStringId id)
        {
            switch (id)
            {
                case LayoutStringId.MenuItemHide: return "Hide Item";
                case LayoutStringId.MenuItemTextChange: return "Rename";
                case LayoutStringId.MenuItemHideText: return "Hide Text";
                case LayoutStringId.MenuItemShowText: return "Show Text";
                case LayoutStringId.MenuItemCustomize: return "Customize Layout";
                case LayoutStringId.MenuItemLockSize: return "Lock Size";
                case LayoutStringId.MenuItemUnLockSize: return "Unlock Size";
                default: return id.ToString();
            }
        }
    }
}
