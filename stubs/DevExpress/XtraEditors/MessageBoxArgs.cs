// Stand-in for DevExpress.XtraEditors.XtraMessageBoxArgs / XtraMessageShowingArgs: a message box with the buttons the code
// lists; Showing lets the code relabel them; Show returns the DialogResult of the button the user pressed.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.LookAndFeel;

namespace DevExpress.XtraEditors
{
    public enum MessageBeepSound { Default, None, Information, Warning, Error, Question }

    public partial class XtraMessageShowingArgs : EventArgs
    {
        public XtraMessageShowingArgs(Form form, Dictionary<DialogResult, Button> buttons) { Form = form; Buttons = buttons; }
        public Form Form { get; }
        public Dictionary<DialogResult, Button> Buttons { get; }
    }
    public delegate void XtraMessageShowingEventHandler(object sender, XtraMessageShowingArgs e);

    public partial class XtraMessageBoxArgs
    {
        public XtraMessageBoxArgs() { }
        /// <summary>
        /// This stub drops lookAndFeel and messageBeepSound, so no skin or sound is applied as in
        /// DevExpress's message box.
        /// </summary>
        public XtraMessageBoxArgs(UserLookAndFeel lookAndFeel, IWin32Window owner, string text, string caption, DialogResult[] buttons, Icon icon, int defaultButtonIndex, DefaultBoolean allowHtmlText, MessageBeepSound messageBeepSound)
        { Owner = owner; Text = text; Caption = caption; Buttons = buttons; Icon = icon; DefaultButtonIndex = defaultButtonIndex; AllowHtmlText = allowHtmlText; }
        public IWin32Window Owner { get; set; }
        public string Text { get; set; }
        public string Caption { get; set; }
        public DialogResult[] Buttons { get; set; }
        public Icon Icon { get; set; }
        public int DefaultButtonIndex { get; set; }
        public DefaultBoolean AllowHtmlText { get; set; }
        public event XtraMessageShowingEventHandler Showing;
        internal void RaiseShowing(XtraMessageShowingArgs e) { Showing?.Invoke(this, e); }
    }

    public static partial class XtraMessageBox
    {
        /// <summary>Shows a message box with the arguments' text and buttons; returns the pressed button's result.</summary>
        public static DialogResult Show(XtraMessageBoxArgs args)
        {
            using (var f = new Form { Text = args.Caption ?? "", FormBorderStyle = FormBorderStyle.FixedDialog, MinimizeBox = false, MaximizeBox = false, StartPosition = FormStartPosition.CenterParent, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink })
            {
                var text = new Label { Text = args.Text ?? "", AutoSize = true, MaximumSize = new Size(420, 0), Dock = DockStyle.Top, Padding = new Padding(12) };
                var row = new FlowLayoutPanel { Dock = DockStyle.Bottom, AutoSize = true, FlowDirection = FlowDirection.RightToLeft, Padding = new Padding(6) };
                var buttons = new Dictionary<DialogResult, Button>();
                var list = args.Buttons ?? new[] { DialogResult.OK };
                for (int i = list.Length - 1; i >= 0; i--)
                {
                    // Captions are the DialogResult names, not DevExpress's localized texts. Icon
                    // and AllowHtmlText go unused, so no icon shows and markup stays plain text.
                    var b = new Button { Text = list[i].ToString(), DialogResult = list[i] };
                    buttons[list[i]] = b;
                    row.Controls.Add(b);
                }
                f.Controls.Add(text); f.Controls.Add(row);
                if (args.DefaultButtonIndex >= 0 && args.DefaultButtonIndex < list.Length) f.AcceptButton = buttons[list[args.DefaultButtonIndex]];
                args.RaiseShowing(new XtraMessageShowingArgs(f, buttons));
                return f.ShowDialog(args.Owner);
            }
        }
    }
}
