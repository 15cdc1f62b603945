// Stand-in for DevExpress.XtraEditors types (owner: dx-forms), pending the owner's version; delete when it arrives.
using System;

namespace DevExpress.XtraEditors
{
    public enum FindMode { Default, Always, FindClick }
    public enum WaitAnimationOptions { Default, Indicator, Panel }
    public enum NavigatorButtonType { Custom, First, PrevPage, Prev, Next, NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit }
    public enum NavigatorButtonsTextLocation { None, Center, Begin, End }
    public partial class NavigatorButton : NavigatorButtonBase
    {
        public NavigatorButton(NavigatorButtonType type) { ButtonType = type; }
        public NavigatorButtonType ButtonType { get; private set; }
    }
    public partial class NavigatorButtonClickEventArgs : EventArgs
    {
        public NavigatorButtonClickEventArgs(NavigatorButton button) { Button = button; }
        public NavigatorButton Button { get; private set; }
        public bool Handled { get; set; }
    }
    public delegate void NavigatorButtonClickEventHandler(object sender, NavigatorButtonClickEventArgs e);
}
namespace DevExpress.XtraEditors
{
    public partial class NavigatorButtonBase
    {
        public string Hint { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public int ImageIndex { get; set; } = -1;
    }
}
