// Stand-in for DevExpress.XtraEditors.FormatConditionRuleUniqueDuplicate (owner: dx-forms), pending the owner's version;
// delete when it arrives. The grid view (XtraGrid/GridView.cs) evaluates it.
namespace DevExpress.XtraEditors
{
    public enum FormatRuleUniqueDuplicate { Duplicate, Unique }

    /// <summary>A rule that holds for cells whose value is repeated (or not) in the column.</summary>
    public partial class FormatConditionRuleUniqueDuplicate : FormatConditionRuleBase
    {
        public FormatRuleUniqueDuplicate FormatRule { get; set; }
    }
}
