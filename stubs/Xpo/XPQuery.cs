// Stand-in for DevExpress.Xpo.XPQuery<T>: LINQ over the objects of a class that a session loads.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public class XPQuery<T> : IOrderedQueryable<T>
    {
        readonly Lazy<IQueryable<T>> source;

        /// <summary>
        /// Loads the objects of T once, on first use, and runs LINQ over them in memory, unlike
        /// XPO, which translates queries into server criteria.
        /// </summary>
        public XPQuery(Session session)
        {
            source = new Lazy<IQueryable<T>>(() => session.GetObjects(XPClassInfo.Get(typeof(T)), null).Cast<T>().ToList().AsQueryable());
        }

        public Type ElementType { get { return typeof(T); } }
        public Expression Expression { get { return source.Value.Expression; } }
        public IQueryProvider Provider { get { return source.Value.Provider; } }
        public IEnumerator<T> GetEnumerator() { return source.Value.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
}
