// Stand-in for the data handling of DevExpress Reporting: lists a data source's rows for a data member path and reads
// binding paths (columns, relations, properties) from a row.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;

namespace DevExpress.XtraReports.UI
{
    /// <summary>One level of data while a report prints: its source, its member path, its rows and the current row.</summary>
    internal sealed class DataLevel
    {
        /// <summary>
        /// Lists the rows that a report level prints and reads binding values from them. Rows
        /// resolves a data member under the parent level's current row, through a DataRow relation
        /// or a list property, or else from the root source, which may be a DataSet, a list, a
        /// view, a table or a single object. Value first tries a prefix that names an enclosing
        /// level's path, then drops leading segments one at a time while searching the current
        /// level and its parents. Missing marks a name that matched nothing, which is kept apart
        /// from a null value. Format and Compare render and order values, with null and DBNull
        /// sorting first.
        /// </summary>
        public object Source;
        public string Path = string.Empty;
        public List<object> Rows = new List<object>();
        public object Row;
        public DataLevel Parent;
    }

    internal static class ReportData
    {
        static readonly object Missing = new object();

        /// <summary>Rows of a report level: under a parent row through a relation or list property, else from the source itself.</summary>
        public static List<object> Rows(object source, string member, DataLevel parent)
        {
            member = member ?? string.Empty;
            if (parent != null && parent.Row != null && member.Length > 0)
            {
                string rest = member;
                for (var p = parent; p != null; p = p.Parent)
                    if (p.Path.Length > 0 && member.StartsWith(p.Path + ".", StringComparison.Ordinal)) { rest = member.Substring(p.Path.Length + 1); break; }
                var children = ChildRows(parent.Row, rest);
                if (children != null) return children;
            }
            return RootRows(source, member);
        }

        static List<object> RootRows(object source, string member)
        {
            if (source == null) return new List<object>();
            var segments = member.Length == 0 ? new string[0] : member.Split('.');
            var ds = source as DataSet;
            if (ds != null)
            {
                if (segments.Length == 0) return ds.Tables.Count > 0 ? ds.Tables[0].Rows.Cast<object>().ToList() : new List<object>();
                var t = ds.Tables[segments[0]];
                if (t == null) return new List<object>();
                var rows = t.Rows.Cast<object>().ToList();
                for (int i = 1; i < segments.Length; i++) rows = rows.SelectMany(r => ChildRows(r, segments[i]) ?? new List<object>()).ToList();
                return rows;
            }
            var ls = source as IListSource;
            if (ls != null) source = ls.GetList();
            var view = source as DataView;
            if (view != null) return view.Cast<DataRowView>().Select(v => (object)v.Row).ToList();
            var table = source as DataTable;
            if (table != null) return table.Rows.Cast<object>().ToList();
            var en = source as IEnumerable;
            List<object> items = en != null && !(source is string) ? en.Cast<object>().Select(o => o is DataRowView ? ((DataRowView)o).Row : o).ToList() : new List<object> { source };
            foreach (var seg in segments) items = items.SelectMany(r => ChildRows(r, seg) ?? new List<object>()).ToList();
            return items;
        }

        /// <summary>Rows under a row: a DataRow's child relation (or parent relation) or an object's list property, along a path.</summary>
        static List<object> ChildRows(object row, string path)
        {
            var rows = new List<object> { row };
            foreach (var seg in path.Split('.'))
            {
                var next = new List<object>();
                foreach (var r in rows)
                {
                    var dr = r as DataRow;
                    if (dr != null)
                    {
                        var rel = dr.Table.ChildRelations[seg];
                        if (rel != null) { next.AddRange(dr.GetChildRows(rel)); continue; }
                        rel = dr.Table.ParentRelations[seg];
                        if (rel != null) { var p = dr.GetParentRow(rel); if (p != null) next.Add(p); continue; }
                        return null;
                    }
                    var v = Property(r, seg);
                    if (v == Missing) return null;
                    if (v is IEnumerable && !(v is string)) next.AddRange(((IEnumerable)v).Cast<object>());
                    else if (v != null) next.Add(v);
                }
                rows = next;
            }
            return rows;
        }

        /// <summary>The value a binding path gives at the current rows: a prefix naming an enclosing level's member is dropped, and
        /// leading names that name nothing are skipped (so "Items.Price" still reads Price from the current row).</summary>
        public static object Value(DataLevel level, string path)
        {
            if (level == null || string.IsNullOrEmpty(path)) return null;
            for (var l = level; l != null; l = l.Parent)
                if (l.Path.Length > 0 && path.StartsWith(l.Path + ".", StringComparison.Ordinal))
                {
                    var v = Read(l.Row, path.Substring(l.Path.Length + 1));
                    if (v != Missing) return v;
                }
            var segs = path.Split('.');
            for (int skip = 0; skip < segs.Length; skip++)
                for (var l = level; l != null; l = l.Parent)
                {
                    var v = Read(l.Row, string.Join(".", segs.Skip(skip)));
                    if (v != Missing) return v;
                }
            return null;
        }

        static object Read(object row, string path)
        {
            object cur = row;
            foreach (var seg in path.Split('.'))
            {
                if (cur == null || cur is DBNull) return null;
                var dr = cur as DataRow;
                if (dr != null)
                {
                    if (dr.Table.Columns.Contains(seg)) { cur = dr.RowState == DataRowState.Deleted ? null : dr[seg]; continue; }
                    var rel = dr.Table.ParentRelations[seg];
                    if (rel != null) { cur = dr.GetParentRow(rel); continue; }
                    rel = dr.Table.ChildRelations[seg];
                    if (rel != null) { cur = dr.GetChildRows(rel).FirstOrDefault(); continue; }
                    return Missing;
                }
                if (cur is IEnumerable && !(cur is string)) cur = ((IEnumerable)cur).Cast<object>().FirstOrDefault();
                if (cur == null) return null;
                var v = Property(cur, seg);
                if (v == Missing) return Missing;
                cur = v;
            }
            return cur;
        }

        static object Property(object obj, string name)
        {
            if (obj == null) return Missing;
            var prop = TypeDescriptor.GetProperties(obj).Find(name, true);
            if (prop != null) return prop.GetValue(obj);
            var pi = obj.GetType().GetProperty(name);
            if (pi != null) return pi.GetValue(obj, null);
            return Missing;
        }

        public static string Format(object value, string format)
        {
            if (value == null || value is DBNull) return string.Empty;
            if (string.IsNullOrEmpty(format)) return Convert.ToString(value, CultureInfo.CurrentCulture);
            try { return string.Format(CultureInfo.CurrentCulture, format.Contains("{0") ? format : "{0:" + format + "}", value); }
            catch (FormatException) { return Convert.ToString(value, CultureInfo.CurrentCulture); }
        }

        public static int Compare(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull ? 0 : -1;
            if (b == null || b is DBNull) return 1;
            var ca = a as IComparable;
            if (ca != null && a.GetType() == b.GetType()) return ca.CompareTo(b);
            return string.Compare(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.Ordinal);
        }
    }
}
