// Stand-in for DevExpress.XtraEditors.SimpleButton, CheckButton, LabelControl: Windows Forms Button (CheckButton a SimpleButton that stays down) and Label.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.LookAndFeel;

namespace DevExpress.XtraEditors
{
    public partial class SimpleButtonImageOptions
    {
        public Image Image { get; set; }
        public ImageLocation Location { get; set; }
        public int ImageIndex { get; set; } = -1;
        public object ImageList { get; set; }
        public System.Windows.Forms.Padding ImageToTextIndent { get; set; }
        public DevExpress.Utils.Svg.SvgImage SvgImage { get; set; }
        public Size SvgImageSize { get; set; }
    }

    public partial class SimpleButton : Button, System.ComponentModel.ISupportInitialize
    {
        public SimpleButton() { }
        /// <summary>
        /// The appearance, look-and-feel, style controller and tooltip settings are only stored;
        /// the button paints as a plain Windows Forms Button, unlike DevExpress, which paints with
        /// them.
        /// </summary>
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHovered { get; } = new AppearanceObject();
        public AppearanceObject AppearancePressed { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public SimpleButtonImageOptions ImageOptions { get; } = new SimpleButtonImageOptions();
        public IStyleController StyleController { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public string ToolTip { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles ButtonStyle { get; set; }
        public bool AllowFocus { get { return GetStyle(ControlStyles.Selectable); } set { SetStyle(ControlStyles.Selectable, value); } }
        public bool AllowHtmlDraw { get; set; }
        public bool AutoWidthInLayoutControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
        public new ImageLocation ImageLocation { get; set; }
        public new Image Image { get { return base.Image; } set { base.Image = value; ImageOptions.Image = value; } }
    }

    public partial class CheckButton : SimpleButton
    {
        public CheckButton() { }
        public int GroupIndex { get; set; } = -1;
        public bool AllowAllUnchecked { get; set; }
        bool _checked;
        public bool Checked
        {
            get { return _checked; }
            set
            {
                if (_checked == value) return;
                _checked = value;
                OnCheckedChanged(EventArgs.Empty);
            }
        }
        public event EventHandler CheckedChanged;

        protected override void OnClick(EventArgs e)
        {
            // A grouped button that is down stays down unless the group allows all up.
            if (!(Checked && GroupIndex >= 0 && !AllowAllUnchecked)) Checked = !Checked;
            base.OnClick(e);
        }

        protected virtual void OnCheckedChanged(EventArgs e)
        {
            if (Checked && GroupIndex >= 0 && Parent != null)
                foreach (Control c in Parent.Controls)
                {
                    var other = c as CheckButton;
                    if (other != null && other != this && other.GroupIndex == GroupIndex) other.Checked = false;
                }
            CheckedChanged?.Invoke(this, e);
        }
    }

    public partial class LabelControl : Label
    {
        public LabelControl() { AutoSize = true; }
        public new AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHovered { get; } = new AppearanceObject();
        public AppearanceObject AppearancePressed { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        LabelAutoSizeMode _mode;
        public LabelAutoSizeMode AutoSizeMode
        {
            get { return _mode; }
            set { _mode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; }
        }
        public LabelLineOrientation LineOrientation { get; set; }
        public LineLocation LineLocation { get; set; }
        public bool LineVisible { get; set; }
        public Color LineColor { get; set; }
        /// <summary>
        /// AllowHtmlString and the Line settings are only stored; the Label shows its text as it is
        /// and draws no line, unlike DevExpress, which renders HTML tags and draws the line.
        /// </summary>
        public bool AllowHtmlString { get; set; }
        public ImageAlignToText ImageAlignToText { get; set; }
        public bool ShowToolTips { get; set; } = true;
        public IStyleController StyleController { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public string ToolTip { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public new ImageAlign ImageAlign { get; set; }
        public LabelControlImageOptions ImageOptions { get; } = new LabelControlImageOptions();
        public event HyperlinkClickEventHandler HyperlinkClick;
        internal void RaiseHyperlinkClick(HyperlinkClickEventArgs e) { HyperlinkClick?.Invoke(this, e); }
    }

    public partial class LabelControlImageOptions
    {
        public Image Image { get; set; }
        public ContentAlignment Alignment { get; set; }
    }

    public enum LabelLineOrientation { Default, Horizontal, Vertical }
    public enum LineLocation { Default, Center, Top, Bottom, Left, Right }
    public enum ImageAlignToText { None, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, TopLeft, TopCenter, TopRight, BottomLeft, BottomCenter, BottomRight }
    public enum FormBorderEffect { Default, None, Shadow, Glow }
    public enum ImageAlign { Default, Left, Right, Top, Bottom, TopLeft, TopRight, BottomLeft, BottomRight, MiddleLeft, MiddleCenter, MiddleRight }

}

namespace DevExpress.Utils
{
    public partial class HyperlinkClickEventArgs : EventArgs
    {
        public string Link { get; set; }
        public string Text { get; set; }
        public MouseEventArgs MouseArgs { get; set; }
    }
    public delegate void HyperlinkClickEventHandler(object sender, HyperlinkClickEventArgs e);
}

namespace DevExpress.Utils.Svg
{
    // Stand-in for DevExpress.Utils.Svg.SvgImage: holds nothing but lets designers assign it.
    public partial class SvgImage { }
}
