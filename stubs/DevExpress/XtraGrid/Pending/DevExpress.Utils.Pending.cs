// Stand-in for DevExpress.Utils base types (owner: dx-forms), pending the owner's version; delete when it arrives.
using System;
using System.Drawing;

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }
    public partial class FormatInfo { public FormatType FormatType { get; set; } public string FormatString { get; set; } = ""; }
    public partial class AppearanceOptions { public bool UseBackColor { get; set; } public bool UseForeColor { get; set; } public bool UseFont { get; set; } public bool UseTextOptions { get; set; } }
    public partial class TextOptions { public HorzAlignment HAlignment { get; set; } public VertAlignment VAlignment { get; set; } public WordWrap WordWrap { get; set; } }
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public partial class AppearanceObject
    {
        public Color BackColor { get; set; } public Color BackColor2 { get; set; } public Color ForeColor { get; set; } public Color BorderColor { get; set; }
        public Font Font { get; set; }
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public TextOptions TextOptions { get; } = new TextOptions();
        public void Assign(AppearanceObject source) { BackColor = source.BackColor; ForeColor = source.ForeColor; Font = source.Font; }
    }
    public partial class AppearanceObjectEx : AppearanceObject { }
    public partial class OptionsLayoutBase { public string LayoutVersion { get; set; } = ""; }
    public partial class LayoutUpgradeEventArgs : EventArgs { public LayoutUpgradeEventArgs(string previousVersion) { PreviousVersion = previousVersion; } public string PreviousVersion { get; private set; } }
    public delegate void LayoutUpgradeEventHandler(object sender, LayoutUpgradeEventArgs e);
    public partial class ToolTipController { }
}
