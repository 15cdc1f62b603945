// Stand-in helper of DevExpress.XtraGrid: evaluates a view's filter criteria on a row with the criteria
// evaluator of the XPO stand-in (DevExpress.Data.Filtering.Helpers.ExpressionEvaluator).
using System.ComponentModel;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.XtraGrid
{
    internal static class GridFilter
    {
        public static bool Fit(PropertyDescriptorCollection props, CriteriaOperator criteria, object row)
        {
            var session = (row as DevExpress.Xpo.PersistentBase)?.Session;
            return new ExpressionEvaluator(session).Fit(row, criteria);
        }
    }
}
