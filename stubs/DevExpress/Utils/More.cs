// Stand-in for smaller DevExpress.Utils types: SharedImageCollection, DefaultToolTipController, SuperToolTipSetupArgs,
// Utils.Controls.ExpandButtonMode, Utils.Animation transitions, Utils.Drawing ImageLayoutMode/GraphicsInfo, Skins.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    /// <summary>An image collection shared by the controls of a form.</summary>
    public partial class SharedImageCollection : ImageCollection
    {
        public SharedImageCollection() { }
        public SharedImageCollection(IContainer container) : base(container) { }
    }

    /// <summary>A component that gives the form's controls one ToolTipController.</summary>
    public partial class DefaultToolTipController : Component
    {
        public DefaultToolTipController() { }
        public DefaultToolTipController(IContainer container) { container?.Add(this); }
        public ToolTipController DefaultController { get; } = new ToolTipController();
        public void SetSuperTip(Control control, SuperToolTip tip) { DefaultController.SetSuperTip(control, tip); }
        public void SetAllowHtmlText(Control control, DefaultBoolean value) { DefaultController.SetAllowHtmlText(control, value); }
        public void SetToolTip(Control control, string text) { DefaultController.SetToolTip(control, text); }
        public void SetTitle(Control control, string title) { DefaultController.SetTitle(control, title); }
        public void SetToolTipIconType(Control control, ToolTipIconType type) { DefaultController.SetToolTipIconType(control, type); }
        public event ToolTipControllerBeforeShowEventHandler BeforeShow { add { DefaultController.BeforeShow += value; } remove { DefaultController.BeforeShow -= value; } }
    }

    public partial class ToolTipSetupItem
    {
        public string Text { get; set; }
        public Image Image { get; set; }
    }

    public partial class SuperToolTipSetupArgs
    {
        public SuperToolTipSetupArgs() { }
        public ToolTipSetupItem Title { get; } = new ToolTipSetupItem();
        public ToolTipSetupItem Contents { get; } = new ToolTipSetupItem();
        public ToolTipSetupItem Footer { get; } = new ToolTipSetupItem();
        public bool ShowFooterSeparator { get; set; }
        public bool AllowHtmlText { get; set; }
    }

    public partial class SuperToolTip
    {
        /// <summary>Fills the tip from setup arguments: a title item, the contents, a footer.</summary>
        public void Setup(SuperToolTipSetupArgs info)
        {
            Items.Clear();
            if (!string.IsNullOrEmpty(info.Title.Text)) { var t = Items.AddTitle(info.Title.Text); t.Image = info.Title.Image; }
            if (!string.IsNullOrEmpty(info.Contents.Text)) { var c = Items.Add(info.Contents.Text); c.Image = info.Contents.Image; }
            if (!string.IsNullOrEmpty(info.Footer.Text)) { if (info.ShowFooterSeparator) Items.AddSeparator(); Items.AddTitle(info.Footer.Text); }
        }
    }
}

namespace DevExpress.Utils.Controls
{
    public enum ExpandButtonMode { Normal, Inverted }
}

namespace DevExpress.Utils.Animation
{
    public partial class Transition
    {
        public BaseTransition TransitionType { get; set; }
        public DevExpress.Data.Utils.EasingMode EasingMode { get; set; }
        public DefaultBoolean AllowTransition { get; set; }
    }
    public partial class BaseTransition { }
    public partial class PushTransition : BaseTransition { }

}

namespace DevExpress.Utils.Drawing
{
    public enum ImageLayoutMode { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Stretch, ZoomInside, ZoomOutside, StretchHorizontal, StretchVertical, Squeeze }

    /// <summary>A shared Graphics for measuring.</summary>
    public partial class GraphicsInfo
    {
        static readonly GraphicsInfo _default = new GraphicsInfo();
        readonly Bitmap _bmp = new Bitmap(1, 1);
        public static GraphicsInfo Default { get { return _default; } }
        Graphics _g;
        int _count;
        public Graphics Graphics { get { return _g ?? (_g = Graphics.FromImage(_bmp)); } }
        /// <summary>
        /// This stub ignores the Graphics passed in and hands every caller the one drawn on its 1×1
        /// bitmap, whereas DevExpress uses the caller's Graphics when one is given. ReleaseGraphics
        /// disposes that shared Graphics once the count of AddGraphics calls falls back to zero.
        /// </summary>
        public Graphics AddGraphics(Graphics g) { _count++; return Graphics; }
        public void ReleaseGraphics() { if (_count > 0 && --_count == 0 && _g != null) { _g.Dispose(); _g = null; } }
    }
}

namespace DevExpress.Skins
{
    public partial class SkinPaddingEdges
    {
        public SkinPaddingEdges() { }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
    }

    /// <summary>Form skinning switches (plain flags).</summary>
    public static partial class SkinManager
    {
        public static bool AllowFormSkins { get; private set; }
        public static void EnableFormSkins() { AllowFormSkins = true; }
        public static void DisableFormSkins() { AllowFormSkins = false; }
        /// <summary>
        /// These two methods do nothing in this stub and change no flag, whereas in DevExpress they
        /// switch skinning of MDI child forms off and on.
        /// </summary>
        public static void DisableMdiFormSkins() { }
        public static void EnableMdiFormSkins() { }
    }
}
