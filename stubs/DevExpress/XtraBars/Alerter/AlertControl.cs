// Stand-in for DevExpress.XtraBars.Alerter: AlertControl shows a small window with the caption, text and buttons the code
// gives, near the owner's corner; a click on the text raises AlertClick, a button raises ButtonClick, closing raises FormClosing.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertFormShowingEffect { FadeIn, MoveHorizontal, MoveVertical, SlideHorizontal, SlideVertical }
    public enum AlertFormLocation { BottomRight, BottomLeft, TopRight, TopLeft }
    public enum AlertButtonStyle { Button, CheckButton }
    public enum AlertFormCloseReason { TimeUp, UserClosing, ControlDisposing }

    public partial class AlertInfo
    {
        public AlertInfo(string caption, string text) { Caption = caption; Text = text; }
        public AlertInfo(string caption, string text, Image image) : this(caption, text) { Image = image; }
        public AlertInfo(string caption, string text, string hotTrackedText) : this(caption, text) { HotTrackedText = hotTrackedText; }
        public string Caption { get; set; }
        public string Text { get; set; }
        public string HotTrackedText { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
    }

    public partial class AlertButton
    {
        public AlertButton() { }
        public AlertButton(Image image) { Image = image; }
        public AlertButton(Image image, AlertButtonStyle style) { Image = image; Style = style; }
        public string Name { get; set; }
        public string Hint { get; set; }
        public Image Image { get; set; }
        public int ImageIndex { get; set; } = -1;
        public AlertButtonStyle Style { get; set; }
        public bool Down { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
    }

    public partial class AlertButtonCollection : CollectionBase
    {
        public AlertButton this[int index] { get { return (AlertButton)List[index]; } }
        public AlertButton this[string name] { get { foreach (AlertButton b in List) if (b.Name == name) return b; return null; } }
        public int Add(AlertButton button) { return List.Add(button); }
        public void AddRange(AlertButton[] buttons) { foreach (var b in buttons) List.Add(b); }
    }

    /// <summary>The alert window.</summary>
    public partial class AlertFormCore : Form
    {
        internal AlertFormCloseReason Reason = AlertFormCloseReason.UserClosing;
        public AlertFormCore() { FormBorderStyle = FormBorderStyle.FixedToolWindow; ShowInTaskbar = false; StartPosition = FormStartPosition.Manual; TopMost = true; Size = new Size(300, 120); }
        public AlertInfo Info { get; internal set; }
        public AlertControl AlertControl { get; internal set; }
        public Label TextLabel { get; internal set; }
        public FlowLayoutPanel ButtonPanel { get; internal set; }
    }

    public partial class AlertForm : AlertFormCore { }

    public partial class AlertClickEventArgs : EventArgs
    {
        public AlertClickEventArgs(AlertInfo info, AlertFormCore form) { Info = info; AlertForm = form; }
        public AlertInfo Info { get; }
        public AlertFormCore AlertForm { get; }
    }
    public delegate void AlertClickEventHandler(object sender, AlertClickEventArgs e);

    public partial class AlertButtonClickEventArgs : EventArgs
    {
        public AlertButtonClickEventArgs(AlertButton button, AlertInfo info, AlertFormCore form) { Button = button; Info = info; AlertForm = form; }
        public AlertButton Button { get; }
        public string ButtonName { get { return Button?.Name ?? ""; } }
        public AlertInfo Info { get; }
        public AlertFormCore AlertForm { get; }
    }
    public delegate void AlertButtonClickEventHandler(object sender, AlertButtonClickEventArgs e);

    public partial class AlertFormEventArgs : EventArgs
    {
        public AlertFormEventArgs(AlertFormCore form) { AlertForm = form; Location = form.Location; }
        public AlertFormCore AlertForm { get; }
        public Point Location { get; set; }
        public AlertInfo Info { get { return AlertForm.Info; } }
    }
    public delegate void AlertFormEventHandler(object sender, AlertFormEventArgs e);

    public partial class AlertFormClosingEventArgs : EventArgs
    {
        public AlertFormClosingEventArgs(AlertFormCore form, AlertFormCloseReason reason) { AlertForm = form; CloseReason = reason; }
        public AlertFormCore AlertForm { get; }
        public AlertFormCloseReason CloseReason { get; }
        public bool Cancel { get; set; }
    }
    public delegate void AlertFormClosingEventHandler(object sender, AlertFormClosingEventArgs e);

    public partial class AlertControl : Component
    {
        readonly List<AlertFormCore> _forms = new List<AlertFormCore>();
        public AlertControl() { }
        public AlertControl(IContainer container) { container?.Add(this); }
        public AlertButtonCollection Buttons { get; } = new AlertButtonCollection();
        public int AutoFormDelay { get; set; } = 7000;
        public AlertFormShowingEffect FormShowingEffect { get; set; }
        public AlertFormLocation FormLocation { get; set; }
        /// <summary>
        /// FormMaxCount, FormShowingEffect, ShowPinButton, ShowCloseButton, AllowHtmlText and the
        /// appearances are only stored in this stub, and Show does not read them, unlike
        /// DevExpress, which limits the number of windows, animates them and adds pin and close
        /// buttons.
        /// </summary>
        public int FormMaxCount { get; set; }
        public bool ShowPinButton { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowToolTips { get; set; } = true;
        public bool AllowHtmlText { get; set; }
        public bool AllowHotTrack { get; set; } = true;
        public bool AutoHeight { get; set; }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceText { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHotTrackedText { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public object Images { get; set; }
        public IList<AlertFormCore> AlertFormList { get { return _forms.AsReadOnly(); } }

        public event AlertClickEventHandler AlertClick;
        public event AlertButtonClickEventHandler ButtonClick;
        public event AlertButtonClickEventHandler ButtonDownChanged;
        public event AlertFormEventHandler BeforeFormShow;
        public event AlertFormEventHandler FormLoad;
        public event AlertFormClosingEventHandler FormClosing;

        public AlertFormCore Show(Form owner, string caption, string text) { return Show(owner, new AlertInfo(caption, text)); }
        public AlertFormCore Show(Form owner, string caption, string text, Image image) { return Show(owner, new AlertInfo(caption, text, image)); }
        public AlertFormCore Show(Form owner, string caption, string text, string hotTrackedText) { return Show(owner, new AlertInfo(caption, text, hotTrackedText)); }
        public AlertFormCore Show(Form owner, string caption, string text, string hotTrackedText, Image image, object tag) { return Show(owner, new AlertInfo(caption, text, image) { HotTrackedText = hotTrackedText, Tag = tag }); }

        /// <summary>Shows an alert window for the info; returns it.</summary>
        public AlertFormCore Show(Form owner, AlertInfo info)
        {
            var f = new AlertForm { Text = info.Caption ?? "", Info = info, AlertControl = this };
            // The text is a LinkLabel with an empty link area, and HotTrackedText is never shown
            // in this stub, unlike DevExpress, which shows it while the pointer is over the text;
            // here a click anywhere on the text raises AlertClick.
            var label = new LinkLabel { Text = info.Text ?? "", Dock = DockStyle.Fill, LinkBehavior = LinkBehavior.HoverUnderline, LinkArea = new LinkArea(0, 0) };
            label.Click += (s, e) => AlertClick?.Invoke(this, new AlertClickEventArgs(info, f));
            f.TextLabel = label;
            var buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 28, FlowDirection = FlowDirection.RightToLeft };
            f.ButtonPanel = buttons;
            var tips = new ToolTip();
            foreach (AlertButton b in Buttons)
            {
                if (!b.Visible) continue;
                var ab = b;
                var btn = new Button { Image = b.Image, Text = b.Image == null ? (b.Hint ?? b.Name) : "", Width = b.Image == null ? 80 : 26, Height = 24, Enabled = b.Enabled, Tag = b };
                tips.SetToolTip(btn, b.Hint);
                btn.Click += (s, e) =>
                {
                    if (ab.Style == AlertButtonStyle.CheckButton) { ab.Down = !ab.Down; ButtonDownChanged?.Invoke(this, new AlertButtonClickEventArgs(ab, info, f)); }
                    ButtonClick?.Invoke(this, new AlertButtonClickEventArgs(ab, info, f));
                };
                buttons.Controls.Add(btn);
            }
            f.Controls.Add(label);
            f.Controls.Add(buttons);
            if (info.Image != null) f.Controls.Add(new PictureBox { Image = info.Image, Dock = DockStyle.Left, Width = 40, SizeMode = PictureBoxSizeMode.CenterImage });
            var screen = owner != null ? Screen.FromControl(owner).WorkingArea : Screen.PrimaryScreen.WorkingArea;
            int x = FormLocation == AlertFormLocation.BottomLeft || FormLocation == AlertFormLocation.TopLeft ? screen.Left : screen.Right - f.Width;
            // In this stub only bottom locations stack, by the count of open windows, whereas
            // DevExpress stacks alerts at every location; top alerts all open at the top edge and
            // overlap. Example: with two alerts open, a bottom-right alert 120 high goes 120 × 3 =
            // 360 pixels above the working area's bottom, and closing an earlier one does not move
            // the rest.
            int y = FormLocation == AlertFormLocation.TopLeft || FormLocation == AlertFormLocation.TopRight ? screen.Top : screen.Bottom - f.Height * (_forms.Count + 1);
            f.Location = new Point(x, y);
            var before = new AlertFormEventArgs(f);
            BeforeFormShow?.Invoke(this, before);
            f.Location = before.Location;
            f.FormClosing += (s, e) =>
            {
                var c = new AlertFormClosingEventArgs(f, f.Reason);
                FormClosing?.Invoke(this, c);
                if (c.Cancel && f.Reason == AlertFormCloseReason.UserClosing) e.Cancel = true;
            };
            f.FormClosed += (s, e) => { _forms.Remove(f); tips.Dispose(); };
            f.Load += (s, e) => FormLoad?.Invoke(this, new AlertFormEventArgs(f));
            if (AutoFormDelay > 0)
            {
                var timer = new Timer { Interval = AutoFormDelay };
                timer.Tick += (s, e) => { timer.Dispose(); if (!f.IsDisposed) { f.Reason = AlertFormCloseReason.TimeUp; f.Close(); } };
                f.Shown += (s, e) => timer.Start();
                f.FormClosed += (s, e) => timer.Dispose();
            }
            _forms.Add(f);
            f.Show(owner);
            return f;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) foreach (var f in _forms.ToArray()) { f.Reason = AlertFormCloseReason.ControlDisposing; f.Close(); }
            base.Dispose(disposing);
        }
    }
}
