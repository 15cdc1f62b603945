// Stand-in for DevExpress.Utils.DXMouseEventArgs: mouse event arguments with a Handled flag.
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class DXMouseEventArgs : MouseEventArgs
    {
        public DXMouseEventArgs(MouseButtons buttons, int clicks, int x, int y, int delta) : base(buttons, clicks, x, y, delta) { }
        public DXMouseEventArgs(MouseEventArgs e) : base(e.Button, e.Clicks, e.X, e.Y, e.Delta) { }
        public bool Handled { get; set; }
        public bool IsHMouseWheel { get; set; }
        public static DXMouseEventArgs GetMouseArgs(MouseEventArgs e) { return e as DXMouseEventArgs ?? new DXMouseEventArgs(e); }
        public static DXMouseEventArgs GetMouseArgs(Control control, MouseEventArgs e) { return GetMouseArgs(e); }
    }

    public partial class KeyShortcut
    {
        public KeyShortcut() { }
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; }
        public static KeyShortcut Empty { get; } = new KeyShortcut(Keys.None);
        public bool IsExist { get { return Key != Keys.None; } }
        /// <summary>
        /// Gives the Keys enum text, such as "S, Control", whereas DevExpress gives shortcut text
        /// such as "Ctrl+S".
        /// </summary>
        public override string ToString() { return Key == Keys.None ? "" : Key.ToString(); }
    }
}
