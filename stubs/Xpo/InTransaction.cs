// Stand-in for DevExpress XPO: XPDataView.AddProperty and FindObject with PersistentCriteriaEvaluationBehavior
// (InTransaction also finds the objects this unit of work has not committed yet).
using System;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.Xpo
{
    public enum PersistentCriteriaEvaluationBehavior { BeforeTransaction, InTransaction }

    public partial class Session
    {
        public T FindObject<T>(PersistentCriteriaEvaluationBehavior behavior, CriteriaOperator criteria)
        {
            if (behavior == PersistentCriteriaEvaluationBehavior.InTransaction)
            {
                var evaluator = new ExpressionEvaluator(this);
                foreach (var pending in GetObjectsToSave().OfType<T>())
                    if (ReferenceEquals(criteria, null) || evaluator.Fit(pending, criteria)) return pending;
            }
            return FindObject<T>(criteria);
        }
    }

    public partial class XPDataView
    {
        public void AddProperty(string name, Type valueType) { Properties.Add(name, valueType); }
    }
}
