// Stand-in for DevExpress.Utils.FlyoutPanel / FlyoutPanelControl, DevExpress.Utils.Frames.NotePanel8_1 and
// DevExpress.Utils.Behaviors.BehaviorManager: a panel shown over its owner control on request, a note label, a bag.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum PopupToolWindowAnchor { Default, Top, Bottom, Left, Right, TopLeft, TopRight, Center, Manual }

    public partial class FlyoutPanelOptions
    {
        public bool CloseOnOuterClick { get; set; }
        public PopupToolWindowAnchor AnchorType { get; set; }
        public Point Location { get; set; }
        public bool CloseOnHidingOwner { get; set; } = true;
        public int HorzIndent { get; set; }
        public int VertIndent { get; set; }
    }

    public partial class FlyoutPanel : Panel
    {
        Control _savedParent;
        public FlyoutPanel() { Visible = false; }
        public Control OwnerControl { get; set; }
        public FlyoutPanelOptions Options { get; } = new FlyoutPanelOptions();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool IsPopupOpen { get; private set; }
        /// <summary>The state of the shown panel: the form that holds it.</summary>
        public FlyoutPanelState FlyoutPanelState { get { return new FlyoutPanelState(FindForm()); } }
        public event FlyoutPanelEventHandler Shown;
        public event FlyoutPanelEventHandler Hidden;

        /// <summary>Shows the panel on top of its owner control (at the anchor the options give).</summary>
        public void ShowPopup() { ShowPopup(false); }
        /// <summary>
        /// Moves the panel into the owner's controls and places it there, whereas DevExpress shows
        /// it in a separate popup window; immediate, HorzIndent, VertIndent and CloseOnOuterClick
        /// have no effect here.
        /// </summary>
        public void ShowPopup(bool immediate)
        {
            var owner = OwnerControl;
            if (owner == null) return;
            if (_savedParent == null) _savedParent = Parent;
            if (Parent != owner) { Parent?.Controls.Remove(this); owner.Controls.Add(this); }
            switch (Options.AnchorType)
            {
                case PopupToolWindowAnchor.Bottom: Location = new Point((owner.ClientSize.Width - Width) / 2, owner.ClientSize.Height - Height); break;
                case PopupToolWindowAnchor.Center: Location = new Point((owner.ClientSize.Width - Width) / 2, (owner.ClientSize.Height - Height) / 2); break;
                case PopupToolWindowAnchor.Manual: Location = Options.Location; break;
                // Top, the sides and the corners all land here at top centre, unlike DevExpress,
                // which places each anchor at its own side or corner.
                default: Location = new Point((owner.ClientSize.Width - Width) / 2, 0); break;
            }
            Visible = true;
            BringToFront();
            IsPopupOpen = true;
            Shown?.Invoke(this, new FlyoutPanelEventArgs());
        }

        public void HidePopup() { HidePopup(false); }
        public void HidePopup(bool immediate)
        {
            if (!IsPopupOpen) return;
            Visible = false;
            IsPopupOpen = false;
            Hidden?.Invoke(this, new FlyoutPanelEventArgs());
        }
    }

    public partial class FlyoutPanelEventArgs : EventArgs { }
    public delegate void FlyoutPanelEventHandler(object sender, FlyoutPanelEventArgs e);

    public partial class FlyoutPanelState
    {
        public FlyoutPanelState(Form form) { Form = form; }
        public Form Form { get; }
    }

    public partial class FlyoutPanelControl : Panel, ISupportInitialize
    {
        public FlyoutPanel FlyoutPanel { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

namespace DevExpress.Utils.Frames
{
    public partial class NotePanel : Label
    {
        public NotePanel() { AutoSize = false; }
        public int MaxRows { get; set; } = 1;
        public new DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
    }

    public partial class NotePanel8_1 : NotePanel { }
}

namespace DevExpress.Utils.Behaviors
{
    public partial class BehaviorManager : Component, ISupportInitialize
    {
        public BehaviorManager() { }
        public BehaviorManager(IContainer container) { container?.Add(this); }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
