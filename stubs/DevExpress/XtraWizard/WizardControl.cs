// Stand-in for DevExpress.XtraWizard: WizardControl shows one page at a time with Back/Next/Finish/Cancel buttons and raises
// SelectedPageChanging (which may cancel), SelectedPageChanged, FinishClick, CancelClick.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraWizard
{
    public enum Direction { Forward, Backward }
    public enum WizardStyle { Wizard97, WizardAero }

    public partial class BaseWizardPage : Panel
    {
        public BaseWizardPage() { Dock = DockStyle.Fill; Visible = false; }
        public bool AllowNext { get; set; } = true;
        public bool AllowBack { get; set; } = true;
        /// <summary>
        /// AllowFinish and AllowCancel are never read in this stub, so Finish and Cancel stay
        /// enabled regardless; the real wizard uses them to enable those buttons.
        /// </summary>
        public bool AllowFinish { get; set; } = true;
        public bool AllowCancel { get; set; } = true;
        public WizardControl Owner { get; internal set; }
    }

    public partial class WizardPage : BaseWizardPage
    {
        public string DescriptionText { get; set; }
    }

    public partial class WelcomeWizardPage : BaseWizardPage
    {
        /// <summary>
        /// IntroductionText, ProceedText and FinishText are stored but not drawn in this stub; the
        /// real pages display them.
        /// </summary>
        public string IntroductionText { get; set; }
        public string ProceedText { get; set; }
    }

    public partial class CompletionWizardPage : BaseWizardPage
    {
        public string FinishText { get; set; }
        public string ProceedText { get; set; }
    }

    public partial class WizardPageChangingEventArgs : CancelEventArgs
    {
        public WizardPageChangingEventArgs(BaseWizardPage prevPage, BaseWizardPage page, Direction direction) { PrevPage = prevPage; Page = page; Direction = direction; }
        public BaseWizardPage PrevPage { get; }
        public BaseWizardPage Page { get; set; }
        public Direction Direction { get; }
    }
    public delegate void WizardPageChangingEventHandler(object sender, WizardPageChangingEventArgs e);

    public partial class WizardPageChangedEventArgs : EventArgs
    {
        public WizardPageChangedEventArgs(BaseWizardPage prevPage, BaseWizardPage page, Direction direction) { PrevPage = prevPage; Page = page; Direction = direction; }
        public BaseWizardPage PrevPage { get; }
        public BaseWizardPage Page { get; }
        public Direction Direction { get; }
    }
    public delegate void WizardPageChangedEventHandler(object sender, WizardPageChangedEventArgs e);

    public partial class WizardPageCollection : CollectionBase
    {
        readonly WizardControl _owner;
        public WizardPageCollection(WizardControl owner) { _owner = owner; }
        public BaseWizardPage this[int index] { get { return (BaseWizardPage)List[index]; } }
        public int Add(BaseWizardPage page) { return List.Add(page); }
        public void AddRange(BaseWizardPage[] pages) { foreach (var p in pages) List.Add(p); }
        public int IndexOf(BaseWizardPage page) { return List.IndexOf(page); }
        protected override void OnInsertComplete(int index, object value)
        {
            var p = (BaseWizardPage)value;
            p.Owner = _owner;
            if (p.Parent != _owner.PageHost) _owner.PageHost.Controls.Add(p);
            if (_owner.SelectedPage == null) _owner.ShowPage(p);
        }
    }

    public partial class WizardControl : Control, ISupportInitialize
    {
        readonly Panel _host = new Panel { Dock = DockStyle.Fill };
        readonly FlowLayoutPanel _buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 34, FlowDirection = FlowDirection.RightToLeft };
        readonly Button _cancel = new Button { Text = "Cancel" };
        readonly Button _finish = new Button { Text = "Finish" };
        readonly Button _next = new Button { Text = "Next >" };
        readonly Button _back = new Button { Text = "< Back" };
        BaseWizardPage _selected;

        public WizardControl()
        {
            Pages = new WizardPageCollection(this);
            _buttons.Controls.AddRange(new Control[] { _cancel, _finish, _next, _back });
            Controls.Add(_host);
            Controls.Add(_buttons);
            _next.Click += (s, e) => Move(Direction.Forward);
            _back.Click += (s, e) => Move(Direction.Backward);
            _finish.Click += (s, e) => { var c = new CancelEventArgs(); FinishClick?.Invoke(this, c); if (!c.Cancel) { var f = FindForm(); if (f != null && f.Modal) f.DialogResult = DialogResult.OK; } };
            _cancel.Click += (s, e) => { var c = new CancelEventArgs(); CancelClick?.Invoke(this, c); if (!c.Cancel) { var f = FindForm(); if (f != null && f.Modal) f.DialogResult = DialogResult.Cancel; } };
        }

        internal Panel PageHost { get { return _host; } }
        public WizardPageCollection Pages { get; }
        /// <summary>
        /// WizardStyle and the header images are stored only; the real control changes its layout
        /// and drawing by them.
        /// </summary>
        public WizardStyle WizardStyle { get; set; }
        public bool ShowHeaderImage { get; set; }
        public Image HeaderImage { get; set; }
        public Image Image { get; set; }
        public event WizardPageChangingEventHandler SelectedPageChanging;
        public event WizardPageChangedEventHandler SelectedPageChanged;
        public event CancelEventHandler FinishClick;
        public event CancelEventHandler CancelClick;
        public event CancelEventHandler NextClick;
        public event CancelEventHandler PrevClick;

        public BaseWizardPage SelectedPage
        {
            get { return _selected; }
            set { if (value != null && value != _selected) Change(value, Pages.IndexOf(value) >= Pages.IndexOf(_selected) ? Direction.Forward : Direction.Backward); }
        }

        public int SelectedPageIndex { get { return Pages.IndexOf(_selected); } set { if (value >= 0 && value < Pages.Count) SelectedPage = Pages[value]; } }

        void Move(Direction d)
        {
            int i = Pages.IndexOf(_selected) + (d == Direction.Forward ? 1 : -1);
            var c = new CancelEventArgs();
            (d == Direction.Forward ? NextClick : PrevClick)?.Invoke(this, c);
            if (c.Cancel || i < 0 || i >= Pages.Count) return;
            Change(Pages[i], d);
        }

        void Change(BaseWizardPage page, Direction d)
        {
            var e = new WizardPageChangingEventArgs(_selected, page, d);
            SelectedPageChanging?.Invoke(this, e);
            if (e.Cancel || e.Page == null) return;
            var prev = _selected;
            ShowPage(e.Page);
            SelectedPageChanged?.Invoke(this, new WizardPageChangedEventArgs(prev, e.Page, d));
        }

        internal void ShowPage(BaseWizardPage page)
        {
            if (_selected != null) _selected.Visible = false;
            _selected = page;
            page.Visible = true;
            page.BringToFront();
            int i = Pages.IndexOf(page);
            _back.Enabled = i > 0 && page.AllowBack;
            _next.Enabled = i < Pages.Count - 1 && page.AllowNext;
            _finish.Enabled = page is CompletionWizardPage || i == Pages.Count - 1;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
