// PENDING (owned by dx-forms): minimal stand-ins for DevExpress.Utils types the scheduler needs until dx-forms' versions arrive by merge.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevExpress.Utils.Drawing
{
    public partial class GraphicsCache
    {
        public Pen GetPen(Color c, int width) { return new Pen(c, width); }
        public Brush GetGradientBrush(Rectangle r, Color a, Color b, LinearGradientMode mode) { return new LinearGradientBrush(r, a, b, mode); }
    }
}

namespace DevExpress.Utils.Menu
{
    public partial class DXMenuItem
    {
        public DXMenuItem() { }
        public DXMenuItem(string caption) { Caption = caption; }
        public string Caption { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public bool BeginGroup { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
        public event EventHandler Click;
        public void GenerateClickEvent() { var h = Click; if (h != null) h(this, EventArgs.Empty); }
    }
    public partial class DXMenuCheckItem : DXMenuItem { public bool Checked { get; set; } }
    public partial class DXMenuItemCollection : List<DXMenuItem> { }
    public partial class DXSubMenuItem : DXMenuItem
    {
        public DXMenuItemCollection Items { get; } = new DXMenuItemCollection();
    }
    public partial class DXPopupMenu : DXSubMenuItem { }
}

namespace DevExpress.LookAndFeel
{
    public partial class UserLookAndFeel
    {
        public UserLookAndFeel ParentLookAndFeel { get; set; }
    }
}
