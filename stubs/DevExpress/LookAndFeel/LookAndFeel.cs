// Stand-in for DevExpress.LookAndFeel (UserLookAndFeel, DefaultLookAndFeel): plain property bags.
using System.ComponentModel;

namespace DevExpress.LookAndFeel
{
    public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin }

    public partial class UserLookAndFeel
    {
        static UserLookAndFeel _default;
        public static UserLookAndFeel Default { get { return _default ?? (_default = new UserLookAndFeel()); } }
        public string SkinName { get; set; } = "DevExpress Style";
        public string ActiveSkinName { get { return UseDefaultLookAndFeel && this != Default ? Default.SkinName : SkinName; } }
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Skin;
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public bool UseWindowsXPTheme { get; set; }
        /// <summary>
        /// Only records the name and style; the DevExpress method also repaints the controls that
        /// use this look and feel in the named skin.
        /// </summary>
        public void SetSkinStyle(string skinName) { SkinName = skinName; Style = LookAndFeelStyle.Skin; }
        public void SetDefaultStyle() { Style = LookAndFeelStyle.Skin; }
        public void SetStyle3D() { Style = LookAndFeelStyle.Style3D; UseDefaultLookAndFeel = false; }
        public void Reset() { SkinName = "DevExpress Style"; }
    }

    public partial class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(IContainer container) { container?.Add(this); }
        public UserLookAndFeel LookAndFeel { get { return UserLookAndFeel.Default; } }
    }
}
