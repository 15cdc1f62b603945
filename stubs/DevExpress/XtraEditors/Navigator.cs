// Stand-in for DevExpress.XtraEditors navigators (NavigatorButton family, DataNavigator, ControlNavigator): a strip of
// record buttons that moves the position of its data source's currency manager and raises ButtonClick with the button.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public enum NavigatorButtonType { Custom, First, PrevPage, Prev, Next, NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit }
    public enum NavigatorButtonsTextLocation { None, Center, Begin, End }

    public partial class NavigatorButtonBase
    {
        public string Hint { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public int ImageIndex { get; set; } = -1;
    }

    public partial class NavigatorButton : NavigatorButtonBase
    {
        public NavigatorButton(NavigatorButtonType type) { ButtonType = type; }
        public NavigatorButtonType ButtonType { get; private set; }
    }

    public partial class NavigatorButtonClickEventArgs : EventArgs
    {
        public NavigatorButtonClickEventArgs(NavigatorButton button) { Button = button; }
        public NavigatorButton Button { get; private set; }
        public bool Handled { get; set; }
    }
    public delegate void NavigatorButtonClickEventHandler(object sender, NavigatorButtonClickEventArgs e);

    /// <summary>The buttons of a navigator, one per NavigatorButtonType.</summary>
    public partial class NavigatorButtons
    {
        readonly Dictionary<NavigatorButtonType, NavigatorButton> _buttons = new Dictionary<NavigatorButtonType, NavigatorButton>();
        internal NavigatorButtons() { foreach (NavigatorButtonType t in Enum.GetValues(typeof(NavigatorButtonType))) if (t != NavigatorButtonType.Custom) _buttons[t] = new NavigatorButton(t); }
        NavigatorButton B(NavigatorButtonType t) { return _buttons[t]; }
        public NavigatorButton First { get { return B(NavigatorButtonType.First); } }
        public NavigatorButton PrevPage { get { return B(NavigatorButtonType.PrevPage); } }
        public NavigatorButton Prev { get { return B(NavigatorButtonType.Prev); } }
        public NavigatorButton Next { get { return B(NavigatorButtonType.Next); } }
        public NavigatorButton NextPage { get { return B(NavigatorButtonType.NextPage); } }
        public NavigatorButton Last { get { return B(NavigatorButtonType.Last); } }
        public NavigatorButton Append { get { return B(NavigatorButtonType.Append); } }
        public NavigatorButton Remove { get { return B(NavigatorButtonType.Remove); } }
        public NavigatorButton Edit { get { return B(NavigatorButtonType.Edit); } }
        public NavigatorButton EndEdit { get { return B(NavigatorButtonType.EndEdit); } }
        public NavigatorButton CancelEdit { get { return B(NavigatorButtonType.CancelEdit); } }
        public object ImageList { get; set; }
        internal IEnumerable<NavigatorButton> All { get { return _buttons.Values; } }
    }

    public partial class NavigatorBase : Control
    {
        readonly ToolStrip _strip = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden };
        public NavigatorBase() { Height = 24; Controls.Add(_strip); Rebuild(); }
        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
        public NavigatorButtonsTextLocation TextLocation { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        /// <summary>
        /// ShowToolTips, TextLocation and Buttons.ImageList are only stored: the strip shows tool
        /// tips whatever this flag says, and no record text or images appear, unlike DevExpress,
        /// which applies them.
        /// </summary>
        public bool ShowToolTips { get; set; }
        public IStyleController StyleController { get; set; }
        public event NavigatorButtonClickEventHandler ButtonClick;

        /// <summary>Clicks a button: raises ButtonClick and, unless handled, does the button's action.</summary>
        public void PerformClick(NavigatorButton button)
        {
            if (button == null || !button.Enabled) return;
            var e = new NavigatorButtonClickEventArgs(button);
            ButtonClick?.Invoke(this, e);
            if (!e.Handled) DoAction(button.ButtonType);
        }

        protected virtual void DoAction(NavigatorButtonType type) { }

        /// <summary>
        /// Runs only at construction and when the handle is created, so later changes to a button's
        /// Visible, Enabled or Hint do not reach the strip, whereas DevExpress updates the
        /// navigator as soon as a button changes.
        /// </summary>
        internal void Rebuild()
        {
            _strip.Items.Clear();
            foreach (var b in Buttons.All)
            {
                if (!b.Visible) continue;
                var button = b;
                var t = new ToolStripButton(Caption(b.ButtonType)) { ToolTipText = b.Hint ?? b.ButtonType.ToString(), Enabled = b.Enabled };
                t.Click += (s, e) => PerformClick(button);
                _strip.Items.Add(t);
            }
        }

        protected override void OnCreateControl() { base.OnCreateControl(); Rebuild(); }

        static string Caption(NavigatorButtonType t)
        {
            switch (t)
            {
                case NavigatorButtonType.First: return "|<";
                case NavigatorButtonType.PrevPage: return "<<";
                case NavigatorButtonType.Prev: return "<";
                case NavigatorButtonType.Next: return ">";
                case NavigatorButtonType.NextPage: return ">>";
                case NavigatorButtonType.Last: return ">|";
                case NavigatorButtonType.Append: return "+";
                case NavigatorButtonType.Remove: return "-";
                case NavigatorButtonType.Edit: return "e";
                case NavigatorButtonType.EndEdit: return "ok";
                case NavigatorButtonType.CancelEdit: return "x";
                default: return t.ToString();
            }
        }
    }

    /// <summary>Navigates a data source through its currency manager.</summary>
    public partial class DataNavigator : NavigatorBase
    {
        object _dataSource;
        public object DataSource { get { return _dataSource; } set { _dataSource = value; } }
        public string DataMember { get; set; } = "";
        CurrencyManager Manager
        {
            get
            {
                if (_dataSource == null) return null;
                var ctx = BindingContext ?? new BindingContext();
                return ctx[_dataSource, DataMember] as CurrencyManager;
            }
        }
        public int Position { get { return Manager?.Position ?? -1; } set { var m = Manager; if (m != null) m.Position = value; } }

        protected override void DoAction(NavigatorButtonType type)
        {
            var m = Manager;
            if (m == null) return;
            switch (type)
            {
                case NavigatorButtonType.First: m.Position = 0; break;
                case NavigatorButtonType.Prev: m.Position = Math.Max(0, m.Position - 1); break;
                case NavigatorButtonType.Next: m.Position = Math.Min(m.Count - 1, m.Position + 1); break;
                case NavigatorButtonType.Last: m.Position = m.Count - 1; break;
                case NavigatorButtonType.PrevPage: m.Position = Math.Max(0, m.Position - 10); break;
                case NavigatorButtonType.NextPage: m.Position = Math.Min(m.Count - 1, m.Position + 10); break;
                case NavigatorButtonType.Append: m.AddNew(); break;
                case NavigatorButtonType.Remove: if (m.Position >= 0) m.RemoveAt(m.Position); break;
                case NavigatorButtonType.EndEdit: m.EndCurrentEdit(); break;
                case NavigatorButtonType.CancelEdit: m.CancelCurrentEdit(); break;
            }
        }
    }

    /// <summary>Navigates the data source of a control (its DataSource, through the control's binding context).</summary>
    public partial class ControlNavigator : DataNavigator
    {
        Control _target;
        /// <summary>
        /// Reads the control's DataSource property by reflection and navigates that, unlike
        /// DevExpress, where the control must implement INavigatableControl and does the moving
        /// itself; a control with no DataSource property leaves the navigator with no data source.
        /// </summary>
        public Control NavigatableControl
        {
            get { return _target; }
            set
            {
                _target = value;
                var pd = value == null ? null : TypeDescriptor.GetProperties(value).Find("DataSource", false);
                DataSource = pd?.GetValue(value);
            }
        }
    }
}
