// Stand-in for DevExpress.Xpo.XPCollection<T>'s (criteria, sorting) constructor: the collection uses the default session.
using DevExpress.Data.Filtering;

namespace DevExpress.Xpo
{
    public partial class XPCollection<T>
    {
        public XPCollection(CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(Session.DefaultSession, theCriteria, sortProperties) { }
    }
}
