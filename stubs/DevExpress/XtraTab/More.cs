// Stand-in for DevExpress.XtraTab header buttons and their click event.
using System;
using System.Collections;
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraTab.Buttons
{
    public partial class CustomHeaderButton
    {
        /// <summary>
        /// Width, image location, appearance, super tip and image transparency are ignored here,
        /// while the DevExpress constructor keeps them.
        /// </summary>
        public CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines kind, string caption, int width, bool enabled, bool visible, DevExpress.XtraEditors.ImageLocation imageLocation, Image image, AppearanceObject appearance, string toolTip, object tag, SuperToolTip superTip, bool enableImageTransparency)
        { Kind = kind; Caption = caption; Enabled = enabled; Visible = visible; Image = image; ToolTip = toolTip; Tag = tag; }
        public DevExpress.XtraEditors.Controls.ButtonPredefines Kind { get; set; }
        public bool Enabled { get; set; } = true;
    }

    public partial class CustomHeaderButtonCollection : CollectionBase
    {
        public CustomHeaderButton this[int index] { get { return (CustomHeaderButton)List[index]; } }
        public int Add(CustomHeaderButton button) { return List.Add(button); }
        public void AddRange(CustomHeaderButton[] buttons) { foreach (var b in buttons) List.Add(b); }
        public void AddRange(DevExpress.XtraEditors.ButtonPanel.IBaseButton[] buttons) { foreach (var b in buttons) List.Add(b); }
    }
}

namespace DevExpress.XtraTab.ViewInfo
{
    public partial class CustomHeaderButtonEventArgs : EventArgs
    {
        public CustomHeaderButtonEventArgs(DevExpress.XtraTab.Buttons.CustomHeaderButton button, object activePage) { Button = button; ActivePage = activePage; }
        public DevExpress.XtraTab.Buttons.CustomHeaderButton Button { get; }
        public object ActivePage { get; }
    }
    public delegate void CustomHeaderButtonEventHandler(object sender, CustomHeaderButtonEventArgs e);
}
