// Stand-in for DevExpress.Utils tool tips (ToolTipController, SuperToolTip and its items): shows plain Windows Forms tool tips.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public abstract partial class BaseToolTipItem
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public int LeftIndent { get; set; }
        public virtual string Text { get; set; }
        public Image Image { get; set; }
        public bool AllowHtmlText { get; set; }
    }

    public partial class ToolTipItem : BaseToolTipItem { }
    public partial class ToolTipTitleItem : ToolTipItem { }
    public partial class ToolTipSeparatorItem : BaseToolTipItem { }

    public partial class ToolTipItemCollection : CollectionBase
    {
        public BaseToolTipItem this[int index] { get { return (BaseToolTipItem)List[index]; } }
        public int Add(BaseToolTipItem item) { return List.Add(item); }
        public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; List.Add(i); return i; }
        public ToolTipTitleItem AddTitle(string text) { var i = new ToolTipTitleItem { Text = text }; List.Add(i); return i; }
        public ToolTipSeparatorItem AddSeparator() { var i = new ToolTipSeparatorItem(); List.Add(i); return i; }
    }

    public partial class SuperToolTip
    {
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();
        public DefaultBoolean AllowHtmlText { get; set; }
        public int MaxWidth { get; set; }
        public int FixedTooltipWidth { get; set; }
        public bool IsEmpty { get { return Items.Count == 0; } }

        // The items' text as one plain text, one item a line.
        public override string ToString()
        {
            // A super tip reaches the screen only as this plain text in this stub, so images,
            // separators, HTML and item appearances are dropped, unlike DevExpress, which draws
            // each item of the tip.
            return string.Join(Environment.NewLine, Items.Cast<BaseToolTipItem>().Where(i => !string.IsNullOrEmpty(i.Text)).Select(i => i.Text));
        }
    }

    public partial class ToolTipControllerShowEventArgs : EventArgs
    {
        public ToolTipControllerShowEventArgs() { }
        public Control SelectedControl { get; set; }
        public object SelectedObject { get; set; }
        public string ToolTip { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipType ToolTipType { get; set; }
        public ToolTipIconType IconType { get; set; }
        public bool Show { get; set; } = true;
        public bool ShowBeak { get; set; }
        public bool Rounded { get; set; }
        public AllowHtmlText AllowHtmlText { get; set; }
    }

    public enum AllowHtmlText { Default, True, False }

    public partial class ToolTipControlInfo
    {
        public ToolTipControlInfo() { }
        public ToolTipControlInfo(object obj, string text) { Object = obj; Text = text; }
        public ToolTipControlInfo(object obj, string text, string title) { Object = obj; Text = text; Title = title; }
        public object Object { get; set; }
        public string Text { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipIconType IconType { get; set; }
        public ToolTipType ToolTipType { get; set; }
    }

    public partial class ToolTipControllerGetActiveObjectInfoEventArgs : EventArgs
    {
        public ToolTipControllerGetActiveObjectInfoEventArgs(Control control, object selectedObject, ToolTipControlInfo info, Point controlMousePosition)
        {
            SelectedControl = control; SelectedObject = selectedObject; Info = info; ControlMousePosition = controlMousePosition;
        }
        public Control SelectedControl { get; }
        public object SelectedObject { get; set; }
        public ToolTipControlInfo Info { get; set; }
        public Point ControlMousePosition { get; }
    }

    public delegate void ToolTipControllerBeforeShowEventHandler(object sender, ToolTipControllerShowEventArgs e);
    public delegate void ToolTipControllerGetActiveObjectInfoEventHandler(object sender, ToolTipControllerGetActiveObjectInfoEventArgs e);

    // Shows the tool tips of the controls it serves through a Windows Forms ToolTip.
    public partial class ToolTipController : Component
    {
        readonly ToolTip _tip = new ToolTip();
        readonly Dictionary<Control, SuperToolTip> _superTips = new Dictionary<Control, SuperToolTip>();

        public ToolTipController() { }
        public ToolTipController(IContainer container) { container?.Add(this); }

        static ToolTipController _default;
        public static ToolTipController DefaultController { get { return _default ?? (_default = new ToolTipController()); } }

        /// <summary>
        /// Appearance, rounding, beak, HTML, tip type, location and icon settings are only stored
        /// in this stub and do not change the plain Windows Forms tip, unlike DevExpress, which
        /// paints the tip by them.
        /// </summary>
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceTitle { get; } = new AppearanceObject();
        public bool Rounded { get; set; }
        public bool ShowBeak { get; set; }
        public bool AllowHtmlText { get; set; }
        public ToolTipType ToolTipType { get; set; }
        public ToolTipLocation ToolTipLocation { get; set; }
        public ToolTipIconType IconType { get; set; }
        public bool Active { get { return _tip.Active; } set { _tip.Active = value; } }
        public int InitialDelay { get { return _tip.InitialDelay; } set { _tip.InitialDelay = value; } }
        public int AutoPopDelay { get { return _tip.AutoPopDelay; } set { _tip.AutoPopDelay = value; } }
        public int ReshowDelay { get { return _tip.ReshowDelay; } set { _tip.ReshowDelay = value; } }
        public bool KeepWhileHovered { get; set; }
        public bool CloseOnClick { get; set; }

        /// <summary>The object whose tip is shown (set when a tip is shown for it).</summary>
        public object ActiveObject { get; private set; }
        public event ToolTipControllerBeforeShowEventHandler BeforeShow;
        public event ToolTipControllerGetActiveObjectInfoEventHandler GetActiveObjectInfo;

        public void SetSuperTip(Control control, SuperToolTip tip)
        {
            if (control == null) return;
            _superTips[control] = tip;
            SetToolTip(control, tip?.ToString());
        }

        public SuperToolTip GetSuperTip(Control control) { SuperToolTip t; return _superTips.TryGetValue(control, out t) ? t : null; }
        /// <summary>
        /// SetAllowHtmlText, and SetTitle and SetToolTipIconType below, ignore their arguments in
        /// this stub, unlike DevExpress, which keeps these settings per control for its tips.
        /// </summary>
        public void SetAllowHtmlText(Control control, DefaultBoolean value) { }
        public void SetToolTip(Control control, string text)
        {
            if (control == null) return;
            var e = new ToolTipControllerShowEventArgs { SelectedControl = control, ToolTip = text, SuperTip = GetSuperTip(control) };
            // BeforeShow is raised here once, when the text is set, not each time the tip is about
            // to appear as in DevExpress; a handler that sets Show to false leaves the control
            // with no tip at all.
            BeforeShow?.Invoke(this, e);
            _tip.SetToolTip(control, e.Show ? e.ToolTip : null);
        }
        public string GetToolTip(Control control) { return _tip.GetToolTip(control); }
        public void SetTitle(Control control, string title) { }
        public void SetToolTipIconType(Control control, ToolTipIconType type) { }

        public void ShowHint(ToolTipControllerShowEventArgs e) { ShowHint(e, Cursor.Position); }
        public void ShowHint(ToolTipControllerShowEventArgs e, Point screenPoint)
        {
            ActiveObject = e.SelectedObject ?? e.SelectedControl;
            BeforeShow?.Invoke(this, e);
            if (!e.Show) return;
            var ctl = e.SelectedControl ?? Form.ActiveForm;
            if (ctl == null) return;
            string text = e.ToolTip ?? e.SuperTip?.ToString();
            _tip.ToolTipTitle = e.Title ?? "";
            _tip.Show(text ?? "", ctl, ctl.PointToClient(screenPoint));
        }
        public void ShowHint(string text) { ShowHint(new ToolTipControllerShowEventArgs { ToolTip = text }); }
        public void ShowHint(string text, Point screenPoint) { ShowHint(new ToolTipControllerShowEventArgs { ToolTip = text }, screenPoint); }
        public void ShowHint(string text, string title, Point screenPoint) { ShowHint(new ToolTipControllerShowEventArgs { ToolTip = text, Title = title }, screenPoint); }
        public void HideHint() { ActiveObject = null; HideAll(); }
        void HideAll() { foreach (Control c in _superTips.Keys) _tip.Hide(c); if (Form.ActiveForm != null) _tip.Hide(Form.ActiveForm); }

        // Asks the handlers of GetActiveObjectInfo for the tip of a point of a control.
        public ToolTipControlInfo RaiseGetActiveObjectInfo(Control control, Point point)
        {
            var e = new ToolTipControllerGetActiveObjectInfoEventArgs(control, null, null, point);
            GetActiveObjectInfo?.Invoke(this, e);
            return e.Info;
        }

        protected override void Dispose(bool disposing) { if (disposing) _tip.Dispose(); base.Dispose(disposing); }
    }
}
