// Stand-in helper of DevExpress.XtraGrid: evaluates a view's filter criteria on a row with the criteria
// evaluator of the XPO stand-in (DevExpress.Data.Filtering.Helpers.ExpressionEvaluator).
using System;
using System.ComponentModel;
using System.Reflection;
using DevExpress.Data.Filtering;

namespace DevExpress.XtraGrid
{
    internal static class GridFilter
    {
        static Type _evaluatorType;

        public static bool Fit(PropertyDescriptorCollection props, CriteriaOperator criteria, object row)
        {
            if (_evaluatorType == null)
                _evaluatorType = typeof(CriteriaOperator).Assembly.GetType("DevExpress.Data.Filtering.Helpers.ExpressionEvaluator")
                    ?? throw new NotSupportedException("The XPO stand-in offers no ExpressionEvaluator to evaluate grid filters.");
            var evaluator = Activator.CreateInstance(_evaluatorType, props ?? TypeDescriptor.GetProperties(row), criteria);
            var fit = _evaluatorType.GetMethod("Fit", new[] { typeof(object) });
            return (bool)fit.Invoke(evaluator, new[] { row });
        }
    }
}
