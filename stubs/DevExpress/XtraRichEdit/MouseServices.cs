// Stand-in for DevExpress.Services mouse handling (DevExpress Office/Rich Text Editor services): the rich edit control
// sends its mouse presses, releases, moves and wheel turns through the IMouseHandlerService it has; the default service
// lets the text box handle them, and a wrapper passes them on unless it drops them.
using System.Windows.Forms;

namespace DevExpress.Services
{
    public interface IMouseHandlerService
    {
        void OnMouseDown(MouseEventArgs e);
        void OnMouseUp(MouseEventArgs e);
        void OnMouseMove(MouseEventArgs e);
        void OnMouseWheel(MouseEventArgs e);
    }

    public partial class MouseHandlerServiceWrapper : IMouseHandlerService
    {
        readonly IMouseHandlerService _service;
        public MouseHandlerServiceWrapper(IMouseHandlerService service) { _service = service; }
        protected IMouseHandlerService Service { get { return _service; } }
        public virtual void OnMouseDown(MouseEventArgs e) { _service?.OnMouseDown(e); }
        public virtual void OnMouseUp(MouseEventArgs e) { _service?.OnMouseUp(e); }
        public virtual void OnMouseMove(MouseEventArgs e) { _service?.OnMouseMove(e); }
        public virtual void OnMouseWheel(MouseEventArgs e) { _service?.OnMouseWheel(e); }
    }
}

namespace DevExpress.XtraRichEdit
{
    using DevExpress.Services;

    /// <summary>The control's own mouse service: a message that reaches it is handled by the text box as usual.</summary>
    internal sealed class DefaultMouseHandlerService : IMouseHandlerService
    {
        internal bool Reached;
        public void OnMouseDown(MouseEventArgs e) { Reached = true; }
        public void OnMouseUp(MouseEventArgs e) { Reached = true; }
        public void OnMouseMove(MouseEventArgs e) { Reached = true; }
        public void OnMouseWheel(MouseEventArgs e) { Reached = true; }
    }

    /// <summary>The control's text box: mouse messages go through the control's mouse service first.</summary>
    internal sealed class EditorTextBox : RichTextBox
    {
        const int WM_MOUSEMOVE = 0x200, WM_LBUTTONDOWN = 0x201, WM_LBUTTONUP = 0x202, WM_RBUTTONDOWN = 0x204, WM_RBUTTONUP = 0x205, WM_MBUTTONDOWN = 0x207, WM_MBUTTONUP = 0x208, WM_MOUSEWHEEL = 0x20A;
        readonly RichEditControl _owner;
        internal readonly DefaultMouseHandlerService DefaultService = new DefaultMouseHandlerService();
        public EditorTextBox(RichEditControl owner) { _owner = owner; }

        protected override void WndProc(ref Message m)
        {
            var service = _owner.GetService<IMouseHandlerService>();
            if (service != null && service != DefaultService && m.Msg >= WM_MOUSEMOVE && m.Msg <= WM_MOUSEWHEEL)
            {
                int lp = (int)(long)m.LParam;
                var button = m.Msg == WM_LBUTTONDOWN || m.Msg == WM_LBUTTONUP ? MouseButtons.Left : m.Msg == WM_RBUTTONDOWN || m.Msg == WM_RBUTTONUP ? MouseButtons.Right : m.Msg == WM_MBUTTONDOWN || m.Msg == WM_MBUTTONUP ? MouseButtons.Middle : MouseButtons.None;
                var e = new MouseEventArgs(button, 1, (short)(lp & 0xFFFF), (short)((lp >> 16) & 0xFFFF), m.Msg == WM_MOUSEWHEEL ? (short)(((long)m.WParam >> 16) & 0xFFFF) : 0);
                DefaultService.Reached = false;
                switch (m.Msg)
                {
                    case WM_LBUTTONDOWN: case WM_RBUTTONDOWN: case WM_MBUTTONDOWN: service.OnMouseDown(e); break;
                    case WM_LBUTTONUP: case WM_RBUTTONUP: case WM_MBUTTONUP: service.OnMouseUp(e); break;
                    case WM_MOUSEMOVE: service.OnMouseMove(e); break;
                    case WM_MOUSEWHEEL: service.OnMouseWheel(e); break;
                    default: DefaultService.Reached = true; break;
                }
                if (!DefaultService.Reached) return;
            }
            base.WndProc(ref m);
        }
    }
}
