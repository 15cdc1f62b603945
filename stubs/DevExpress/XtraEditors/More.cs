// Stand-in for further DevExpress.XtraEditors types: format condition rules, CheckEdit view info and painter,
// ButtonPanel/ButtonsPanelControl header buttons, Popup settings.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public enum FormatCondition { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }

    public partial class FormatConditionRuleBase
    {
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string PredefinedName { get; set; }
    }

    /// <summary>A rule that compares a value with Value1 (and Value2 for ranges).</summary>
    public partial class FormatConditionRuleValue : FormatConditionRuleBase
    {
        public FormatCondition Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public string Expression { get; set; }

        public bool IsFit(object value)
        {
            int c1 = Compare(value, Value1);
            switch (Condition)
            {
                case FormatCondition.Equal: return c1 == 0;
                case FormatCondition.NotEqual: return c1 != 0;
                case FormatCondition.Less: return c1 < 0;
                case FormatCondition.LessOrEqual: return c1 <= 0;
                case FormatCondition.Greater: return c1 > 0;
                case FormatCondition.GreaterOrEqual: return c1 >= 0;
                case FormatCondition.Between: return c1 >= 0 && Compare(value, Value2) <= 0;
                case FormatCondition.NotBetween: return c1 < 0 || Compare(value, Value2) > 0;
                default: return false;
            }
        }

        static int Compare(object a, object b)
        {
            if (a is DBNull) a = null;
            if (b is DBNull) b = null;
            if (a == null || b == null) return a == null && b == null ? 0 : a == null ? -1 : 1;
            decimal da, db;
            if (!(a is string) && !(b is string) && decimal.TryParse(Convert.ToString(a), out da) && decimal.TryParse(Convert.ToString(b), out db)) return da.CompareTo(db);
            if (a is DateTime || b is DateTime) return Convert.ToDateTime(a).CompareTo(Convert.ToDateTime(b));
            if (a is bool || b is bool) return Convert.ToBoolean(a).CompareTo(Convert.ToBoolean(b));
            return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture);
        }
    }

    /// <summary>A rule given as a criteria expression over a row.</summary>
    public partial class FormatConditionRuleExpression : FormatConditionRuleBase
    {
        public string Expression { get; set; }
    }
}

namespace DevExpress.XtraEditors.ViewInfo
{
    /// <summary>The state and bounds of a check box to paint.</summary>
    public partial class CheckEditViewInfo
    {
        readonly Repository.RepositoryItemCheckEdit _item;
        public CheckEditViewInfo(Repository.RepositoryItemCheckEdit item) { _item = item; }
        public object EditValue { get; set; }
        public Rectangle Bounds { get; set; }
        public CheckState CheckState { get { return _item.CheckStateOf(EditValue); } }
        /// <summary>
        /// Empty in this stub, so no layout is worked out, unlike DevExpress, whose CalcViewInfo
        /// computes the check mark and caption bounds; CalcBestFit below also gives a fixed 18 by
        /// 18 rather than a measured size.
        /// </summary>
        public void CalcViewInfo(Graphics g) { }
        public Size CalcBestFit(Graphics g) { return new Size(18, 18); }
    }

    // Kept beside the view info: a DevExpress.XtraEditors.Drawing namespace would hide System.Drawing from files that import DevExpress.XtraEditors.
    public partial class ControlGraphicsInfoArgs
    {
        public ControlGraphicsInfoArgs(object viewInfo, DevExpress.Utils.Drawing.GraphicsCache cache, Rectangle bounds) { ViewInfo = viewInfo; Cache = cache; Bounds = bounds; }
        public object ViewInfo { get; }
        public DevExpress.Utils.Drawing.GraphicsCache Cache { get; }
        public Rectangle Bounds { get; }
        public Graphics Graphics { get { return Cache.Graphics; } }
    }

    /// <summary>Paints a check box in the state of its view info.</summary>
    public partial class CheckEditPainter
    {
        public void Draw(ControlGraphicsInfoArgs info)
        {
            var vi = info.ViewInfo as CheckEditViewInfo;
            if (vi == null) return;
            var r = vi.Bounds;
            int size = Math.Min(14, Math.Min(r.Width, r.Height));
            var box = new Rectangle(r.X + (r.Width - size) / 2, r.Y + (r.Height - size) / 2, size, size);
            var state = vi.CheckState == CheckState.Checked ? ButtonState.Checked : vi.CheckState == CheckState.Indeterminate ? ButtonState.Checked | ButtonState.Inactive : ButtonState.Normal;
            ControlPaint.DrawCheckBox(info.Graphics, box, state | ButtonState.Flat);
        }
    }
}

namespace DevExpress.XtraEditors.ButtonPanel
{
    public enum ImageLocation { Default, BeforeText, AfterText, AboveText, BelowText }
    public partial interface IBaseButton { }
}

namespace DevExpress.XtraEditors.ButtonsPanelControl
{
    public partial class GroupBoxButton : DevExpress.XtraEditors.ButtonPanel.IBaseButton
    {
        public GroupBoxButton() { }
        /// <summary>
        /// Only caption, image, visible flag and tag are kept; every other argument (tool tip,
        /// style, checked state, indexes, image URI and the rest) is dropped, whereas DevExpress
        /// stores each of them on the button.
        /// </summary>
        public GroupBoxButton(string caption, string imageUri, DevExpress.XtraEditors.ButtonPanel.ImageLocation imageLocation, DevExpress.XtraBars.Docking2010.ButtonStyle style, string toolTip, bool useCaption, int visibleIndex, bool enabled, Image image, bool visible, bool isChecked, bool useImage, SuperToolTip superTip, object tag, int groupIndex)
        { Caption = caption; Image = image; Visible = visible; Tag = tag; }
        public string Caption { get; set; }
        public Image Image { get; set; }
        public object Tag { get; set; }
        public bool Visible { get; set; } = true;
    }
}

namespace DevExpress.XtraEditors.Popup
{
    public partial class SimplePopupBaseForm : Form
    {
        public static bool ForceRemotingCompatibilityMode { get; set; }
    }
}
