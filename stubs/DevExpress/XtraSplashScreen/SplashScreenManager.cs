// Stand-in for DevExpress.XtraSplashScreen (SplashScreen, SplashScreenManager) and DevExpress.XtraWaitForm (WaitForm):
// splash and wait forms shown on request (on the calling thread) and closed by the manager.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraSplashScreen
{
    public partial class SplashScreen : XtraForm
    {
        public SplashScreen() { FormBorderStyle = FormBorderStyle.None; StartPosition = FormStartPosition.CenterScreen; ShowInTaskbar = false; }
        public virtual void ProcessCommand(Enum cmd, object arg) { }
    }

    public partial class SplashScreenManager : IDisposable
    {
        Form _form;
        public SplashScreenManager() { }
        /// <summary>
        /// The fade flags are dropped here, so the form appears and closes without fading, while
        /// DevExpress fades it in and out when they are set.
        /// </summary>
        public SplashScreenManager(Form parentForm, Type splashFormType, bool useFadeIn, bool useFadeOut) { ParentForm = parentForm; FormType = splashFormType; }
        public Form ParentForm { get; set; }
        public Type FormType { get; set; }
        public static SplashScreenManager Default { get; private set; }
        public bool IsSplashFormVisible { get { return _form != null && !_form.IsDisposed && _form.Visible; } }
        public Form SplashForm { get { return _form; } }

        public static void ShowForm(Type type) { ShowForm(null, type, true, true, false); }
        public static void ShowForm(Form parentForm, Type type) { ShowForm(parentForm, type, true, true, false); }
        public static void ShowForm(Form parentForm, Type type, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened)
        {
            if (Default != null && Default.IsSplashFormVisible)
            {
                if (throwExceptionIfAlreadyOpened) throw new InvalidOperationException("Splash Form has already been opened.");
                return;
            }
            var m = new SplashScreenManager(parentForm, type, useFadeIn, useFadeOut);
            m.ShowWaitForm();
            Default = m;
        }

        public static void CloseForm() { CloseForm(false); }
        public static void CloseForm(bool throwExceptionIfAlreadyClosed)
        {
            if (Default == null || !Default.IsSplashFormVisible)
            {
                if (throwExceptionIfAlreadyClosed) throw new InvalidOperationException("Splash Form is not opened.");
                return;
            }
            Default.CloseWaitForm();
            Default = null;
        }

        public void ShowWaitForm()
        {
            _form = (Form)Activator.CreateInstance(FormType ?? typeof(DevExpress.XtraWaitForm.WaitForm));
            if (ParentForm != null && !ParentForm.IsDisposed) { _form.StartPosition = FormStartPosition.CenterParent; _form.Show(ParentForm); }
            else _form.Show();
            _form.Refresh();
        }

        public void CloseWaitForm() { if (_form != null && !_form.IsDisposed) _form.Close(); _form = null; }
        public void SetWaitFormDescription(string description) { (_form as DevExpress.XtraWaitForm.WaitForm)?.SetDescription(description); }
        public void SetWaitFormCaption(string caption) { (_form as DevExpress.XtraWaitForm.WaitForm)?.SetCaption(caption); }
        public void SendCommand(Enum cmd, object arg)
        {
            (_form as SplashScreen)?.ProcessCommand(cmd, arg);
            (_form as DevExpress.XtraWaitForm.WaitForm)?.ProcessCommand(cmd, arg);
        }
        public void Dispose() { CloseWaitForm(); }
    }
}

namespace DevExpress.XtraWaitForm
{
    public partial class WaitForm : XtraForm
    {
        readonly Label _caption = new Label { Dock = DockStyle.Top, Height = 22, Font = new System.Drawing.Font(Control.DefaultFont, System.Drawing.FontStyle.Bold) };
        readonly Label _description = new Label { Dock = DockStyle.Fill };
        public WaitForm()
        {
            FormBorderStyle = FormBorderStyle.FixedToolWindow; ShowInTaskbar = false; StartPosition = FormStartPosition.CenterScreen; Width = 260; Height = 90;
            Controls.Add(_description); Controls.Add(_caption);
            _caption.Text = "Please Wait"; _description.Text = "Loading ...";
        }
        public virtual void SetCaption(string caption) { _caption.Text = caption; }
        public virtual void SetDescription(string description) { _description.Text = description; }
        public virtual void ProcessCommand(Enum cmd, object arg) { }
        public bool ShowOnTopMode { get; set; }
    }

}
