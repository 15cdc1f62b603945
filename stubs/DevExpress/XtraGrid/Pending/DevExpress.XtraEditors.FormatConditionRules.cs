// Stand-in for DevExpress.XtraEditors format condition rules (owner: dx-forms), pending the owner's version; delete when it arrives.
// A rule says when a cell gets the rule's appearance; the grid view (XtraGrid/GridView.FormatRules.cs) evaluates them.
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public enum FormatCondition { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
    public enum FormatRuleUniqueDuplicate { Duplicate, Unique }

    public partial class FormatConditionRuleBase { }

    public partial class FormatConditionRuleAppearanceBase : FormatConditionRuleBase
    {
        string _predefined;
        public AppearanceObjectEx Appearance { get; } = new AppearanceObjectEx();
        /// <summary>A named look ("Red Fill", "Green Fill, Green Text", "Green Bold Text" ...) that sets the appearance.</summary>
        public string PredefinedName
        {
            get { return _predefined; }
            set
            {
                _predefined = value;
                var n = value ?? "";
                Color? fill = n.StartsWith("Red Fill") ? Color.FromArgb(255, 199, 206) : n.StartsWith("Green Fill") ? Color.FromArgb(198, 239, 206) : n.StartsWith("Yellow Fill") ? Color.FromArgb(255, 235, 156) : (Color?)null;
                Color? text = n.Contains("Red Text") ? Color.FromArgb(156, 0, 6) : n.Contains("Green Text") || n.StartsWith("Green Bold Text") ? Color.FromArgb(0, 97, 0) : n.Contains("Yellow Text") ? Color.FromArgb(156, 101, 0) : (Color?)null;
                if (fill.HasValue) { Appearance.BackColor = fill.Value; Appearance.Options.UseBackColor = true; }
                if (text.HasValue) { Appearance.ForeColor = text.Value; Appearance.Options.UseForeColor = true; }
                if (n.Contains("Bold")) { Appearance.Font = new Font(Appearance.Font, FontStyle.Bold); Appearance.Options.UseFont = true; }
            }
        }
    }

    public partial class FormatConditionRuleValue : FormatConditionRuleAppearanceBase
    {
        public FormatCondition Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public string Expression { get; set; }
    }

    public partial class FormatConditionRuleExpression : FormatConditionRuleAppearanceBase
    {
        public string Expression { get; set; }
    }

    public partial class FormatConditionRuleUniqueDuplicate : FormatConditionRuleAppearanceBase
    {
        public FormatRuleUniqueDuplicate FormatRule { get; set; }
    }
}
