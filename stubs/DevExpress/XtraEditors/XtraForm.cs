// Stand-in for DevExpress.XtraEditors.XtraForm and XtraUserControl: a Form and a UserControl with look-and-feel bags.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public partial class XtraForm : Form
    {
        public XtraForm() { }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        /// <summary>
        /// Only stored here; in DevExpress it lets the skin paint the form's title bar and borders.
        /// </summary>
        public bool AllowFormSkin { get; set; }
        public bool AllowMdiBar { get; set; }
        public DefaultBoolean ShowMdiChildCaptionInParentTitle { get; set; }
        public string HtmlText { get; set; }
        public FormBorderEffect FormBorderEffect { get; set; }
        public Color ActiveGlowColor { get; set; }
        public Color InactiveGlowColor { get; set; }
        public static bool AllowFormSkinGlobal { get; set; }
    }

    public partial class XtraUserControl : UserControl
    {
        public XtraUserControl() { }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }
}
