// Stand-in for DevExpress.XtraEditors.PanelControl, GroupControl, SplitContainerControl, SplitGroupPanel, XtraScrollableControl,
// SplitterControl and SeparatorControl: Windows Forms panels (a group shows its caption above its client area).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    public partial class PanelControl : Panel, ISupportInitialize
    {
        public PanelControl() { }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        BorderStyles _border;
        /// <summary>
        /// Every value but NoBorder becomes the same single-line border, whereas DevExpress draws
        /// each border style in its own way.
        /// </summary>
        public new BorderStyles BorderStyle
        {
            get { return _border; }
            set { _border = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }
        public IStyleController StyleController { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class GroupControl : PanelControl
    {
        const int CaptionHeight = 20;
        public GroupControl() { base.BorderStyle = BorderStyles.Default; Padding = new System.Windows.Forms.Padding(2, CaptionHeight + 2, 2, 2); }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        /// <summary>
        /// CaptionImage and CaptionLocation are not used when painting: the caption is always plain
        /// text across the top, unlike DevExpress, which draws the image and places the caption on
        /// the chosen side.
        /// </summary>
        public Image CaptionImage { get; set; }
        public Locations CaptionLocation { get; set; }
        public bool ShowCaption { get; set; } = true;
        public override Rectangle DisplayRectangle { get { var r = base.DisplayRectangle; return ShowCaption ? new Rectangle(r.X, r.Y + 0, r.Width, r.Height) : r; } }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Invalidate(); }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!ShowCaption) return;
            var font = AppearanceCaption.Options.UseFont ? AppearanceCaption.Font : new Font(Font, FontStyle.Bold);
            TextRenderer.DrawText(e.Graphics, Text, font, new Rectangle(4, 2, Width - 8, CaptionHeight - 2), AppearanceCaption.Options.UseForeColor ? AppearanceCaption.ForeColor : ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
            e.Graphics.DrawLine(SystemPens.ControlDark, 2, CaptionHeight, Width - 3, CaptionHeight);
        }
    }

    public partial class SplitGroupPanel : GroupControl
    {
        public SplitGroupPanel() { ShowCaption = false; Padding = System.Windows.Forms.Padding.Empty; base.BorderStyle = BorderStyles.NoBorder; }
        public int MinSize { get; set; }
    }

    public enum SplitFixedPanel { None, Panel1, Panel2 }
    public enum SplitPanelVisibility { Both, Panel1, Panel2 }
    public enum SplitCollapsePanel { None, Panel1, Panel2 }

    /// <summary>Two panels side by side (or one above the other) with a movable splitter between them.</summary>
    public partial class SplitContainerControl : PanelControl
    {
        readonly Splitter _splitter = new Splitter { Width = 5, Height = 5 };
        bool _horizontal = true;
        int _position = 100;
        SplitFixedPanel _fixed = SplitFixedPanel.Panel1;
        SplitPanelVisibility _visibility;

        public SplitContainerControl()
        {
            Panel1 = new SplitGroupPanel { Name = "Panel1" };
            Panel2 = new SplitGroupPanel { Name = "Panel2" };
            Controls.Add(Panel2);
            Controls.Add(_splitter);
            Controls.Add(Panel1);
            _splitter.SplitterMoved += (s, e) =>
            {
                _position = _fixed == SplitFixedPanel.Panel2 ? (_horizontal ? Panel2.Width : Panel2.Height) : (_horizontal ? Panel1.Width : Panel1.Height);
                SplitterPositionChanged?.Invoke(this, EventArgs.Empty);
                SplitterMoved?.Invoke(this, EventArgs.Empty);
            };
            base.BorderStyle = BorderStyles.NoBorder;
            Arrange();
        }

        public SplitGroupPanel Panel1 { get; }
        public SplitGroupPanel Panel2 { get; }
        public bool Horizontal { get { return _horizontal; } set { _horizontal = value; Arrange(); } }
        public int SplitterPosition { get { return _position; } set { _position = value; Arrange(); } }
        public SplitFixedPanel FixedPanel { get { return _fixed; } set { _fixed = value; Arrange(); } }
        public SplitPanelVisibility PanelVisibility { get { return _visibility; } set { _visibility = value; Arrange(); } }
        public SplitCollapsePanel CollapsePanel { get; set; }
        public bool ShowCaption { get; set; }
        public bool Collapsed { get { return _visibility != SplitPanelVisibility.Both; } set { PanelVisibility = value ? (CollapsePanel == SplitCollapsePanel.Panel2 ? SplitPanelVisibility.Panel1 : SplitPanelVisibility.Panel2) : SplitPanelVisibility.Both; } }
        public bool IsSplitterFixed { get { return !_splitter.Enabled; } set { _splitter.Enabled = !value; } }
        public event EventHandler SplitterPositionChanged;
        public event EventHandler SplitterMoved;
        /// <summary>
        /// Never raised by this stub, whereas DevExpress raises it when a panel is collapsed or
        /// expanded.
        /// </summary>
        public event EventHandler SplitGroupPanelCollapsed;

        void Arrange()
        {
            if (Panel1 == null) return;
            var fixedPanel = _fixed == SplitFixedPanel.Panel2 ? Panel2 : Panel1;
            var otherPanel = fixedPanel == Panel1 ? Panel2 : Panel1;
            SuspendLayout();
            Controls.SetChildIndex(otherPanel, 0);
            Controls.SetChildIndex(_splitter, 1);
            Controls.SetChildIndex(fixedPanel, 2);
            DockStyle side = _horizontal ? (fixedPanel == Panel1 ? DockStyle.Left : DockStyle.Right) : (fixedPanel == Panel1 ? DockStyle.Top : DockStyle.Bottom);
            fixedPanel.Dock = side;
            _splitter.Dock = side;
            otherPanel.Dock = DockStyle.Fill;
            if (_horizontal) fixedPanel.Width = _position; else fixedPanel.Height = _position;
            Panel1.Visible = _visibility != SplitPanelVisibility.Panel2;
            Panel2.Visible = _visibility != SplitPanelVisibility.Panel1;
            _splitter.Visible = _visibility == SplitPanelVisibility.Both;
            if (!Panel1.Visible) Panel2.Dock = DockStyle.Fill;
            if (!Panel2.Visible) Panel1.Dock = DockStyle.Fill;
            ResumeLayout();
        }
    }

    public partial class XtraScrollableControl : ScrollableControl
    {
        public XtraScrollableControl() { AutoScroll = true; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public bool FireScrollEventOnMouseWheel { get; set; }
    }

    public partial class SplitterControl : Splitter
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
    }

    public partial class SeparatorControl : Control
    {
        public SeparatorControl() { Height = 19; }
        public Color LineColor { get; set; } = SystemColors.ControlDark;
        public int LineThickness { get; set; } = 1;
        public Orientation LineOrientation { get; set; }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var p = new Pen(LineColor, LineThickness))
                if (LineOrientation == Orientation.Horizontal) e.Graphics.DrawLine(p, 0, Height / 2, Width, Height / 2);
                else e.Graphics.DrawLine(p, Width / 2, 0, Width / 2, Height);
        }
    }
}
