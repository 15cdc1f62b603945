// Stand-in for DevExpress.Data.Filtering.CriteriaOperator (owner: xpo, stubs/Xpo), pending the owner's version; delete when it arrives.
namespace DevExpress.Data.Filtering
{
    public abstract partial class CriteriaOperator
    {
        public static CriteriaOperator Parse(string criteria, params object[] parameters) => new PendingCriteria(criteria);
        sealed class PendingCriteria : CriteriaOperator
        {
            readonly string _text;
            public PendingCriteria(string text) { _text = text; }
            public override string ToString() => _text;
        }
    }
}
