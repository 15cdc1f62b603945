// Stand-in for DevExpress.Utils types (owner: dx-forms), pending the owner's version; delete when it arrives.
using System;

namespace DevExpress.Utils
{
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }
    public partial class OptionsLayoutBase { public string LayoutVersion { get; set; } = ""; }
}
