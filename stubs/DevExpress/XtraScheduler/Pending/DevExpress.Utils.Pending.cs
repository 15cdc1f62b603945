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

namespace DevExpress.LookAndFeel
{
    public partial class UserLookAndFeel
    {
        public UserLookAndFeel ParentLookAndFeel { get; set; }
    }
}
