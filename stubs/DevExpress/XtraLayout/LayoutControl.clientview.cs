// Stand-in for DevExpress.XtraLayout.ILayoutControl (the customization mode), the layout control's item menu
// (PopupMenuShowing with the item under the mouse, shown on a right click in customization mode), and
// DevExpress.XtraLayout.Localization.LayoutStringId / LayoutLocalizer (the texts of that menu).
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
        public BaseLayoutItemHitInfo(BaseLayoutItem item, Point hitPoint) { Item = item; HitPoint = hitPoint; }
        public BaseLayoutItem Item { get; private set; }
        public Point HitPoint { get; private set; }
    }

    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(DXPopupMenu menu, BaseLayoutItemHitInfo hitInfo) { Menu = menu; HitInfo = hitInfo; }
        public DXPopupMenu Menu { get; private set; }
        public BaseLayoutItemHitInfo HitInfo { get; private set; }
        public bool Allow { get; set; } = true;
    }

    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);

    public partial class LayoutControl : ILayoutControl
    {
        bool _customizationMode;
        bool ILayoutControl.EnableCustomizationMode { get { return _customizationMode; } set { _customizationMode = value; } }

        public event PopupMenuShowingEventHandler PopupMenuShowing;

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button != MouseButtons.Right || !_customizationMode) return;
            // The innermost visible item under the mouse.
            var item = Items.Cast<BaseLayoutItem>().Where(i => !i.IsHidden && i.Bounds.Contains(e.Location))
                .OrderBy(i => i.Bounds.Width * i.Bounds.Height).FirstOrDefault();
            if (item == null) return;
            var menu = new DXPopupMenu();
            menu.Items.Add(new DXMenuItem(LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemTextChange), (s, a) => RenameItem(item)));
            menu.Items.Add(new DXMenuItem(LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemHide), (s, a) => item.HideToCustomization()));
            var args = new PopupMenuShowingEventArgs(menu, new BaseLayoutItemHitInfo(item, e.Location));
            PopupMenuShowing?.Invoke(this, args);
            if (args.Allow) menu.ShowPopup(this, e.Location);
        }

        void RenameItem(BaseLayoutItem item)
        {
            using (var form = new Form { Text = LayoutLocalizer.Active.GetLocalizedString(LayoutStringId.MenuItemTextChange), FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(260, 64), MinimizeBox = false, MaximizeBox = false })
            {
                var text = new TextBox { Text = item.Text, Bounds = new Rectangle(8, 8, 244, 20) };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Bounds = new Rectangle(177, 34, 75, 23) };
                form.Controls.Add(text); form.Controls.Add(ok); form.AcceptButton = ok;
                if (form.ShowDialog(this) == DialogResult.OK) item.Text = text.Text;
            }
        }
    }
}

namespace DevExpress.XtraLayout.Localization
{
    public enum LayoutStringId { MenuItemTextChange, MenuItemHide }

    public partial class LayoutLocalizer
    {
        public static LayoutLocalizer Active { get; set; } = new LayoutLocalizer();
        public virtual string GetLocalizedString(LayoutStringId id)
        {
            switch (id)
            {
                case LayoutStringId.MenuItemTextChange: return "Rename";
                case LayoutStringId.MenuItemHide: return "Hide Item";
                default: return id.ToString();
            }
        }
    }
}
