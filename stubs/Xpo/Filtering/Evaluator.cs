// Stand-in for the DevExpress.Data.Filtering evaluator: evaluates criteria and expressions on objects (property paths, functions, aggregates).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Data.Filtering.Helpers
{
    public class ExpressionEvaluator
    {
        readonly Session session;
        readonly List<object> contexts = new List<object>();
        IEnumerable<object> topLevelSource;

        public ExpressionEvaluator(Session session) { this.session = session; }

        public object Evaluate(object target, CriteriaOperator expression)
        {
            contexts.Add(target);
            try { return Eval(expression); }
            finally { contexts.RemoveAt(contexts.Count - 1); }
        }

        public bool Fit(object target, CriteriaOperator criteria)
        {
            if (ReferenceEquals(criteria, null)) return true;
            return ToBool(Evaluate(target, criteria));
        }

        /// <summary>Evaluates an expression over a list of objects: top-level aggregates such as Count() or Sum([X]) run over the list.</summary>
        public object EvaluateOver(IEnumerable<object> objects, CriteriaOperator expression)
        {
            var old = topLevelSource;
            topLevelSource = objects;
            try { return Evaluate(objects.FirstOrDefault(), expression); }
            finally { topLevelSource = old; }
        }

        public List<object> Sort(IEnumerable<object> objects, SortingCollection sorting)
        {
            var list = objects.ToList();
            if (sorting == null || sorting.Count == 0) return list;
            IOrderedEnumerable<object> ordered = null;
            foreach (var sp in sorting)
            {
                var prop = sp.Property;
                Func<object, object> key = o => Evaluate(o, prop);
                var cmp = Comparer<object>.Create(Compare);
                if (ordered == null)
                    ordered = sp.Direction == SortingDirection.Ascending ? list.OrderBy(key, cmp) : list.OrderByDescending(key, cmp);
                else
                    ordered = sp.Direction == SortingDirection.Ascending ? ordered.ThenBy(key, cmp) : ordered.ThenByDescending(key, cmp);
            }
            return ordered.ToList();
        }

        object Current { get { return contexts.Count == 0 ? null : contexts[contexts.Count - 1]; } }

        object Eval(CriteriaOperator op)
        {
            if (ReferenceEquals(op, null)) return null;
            var prop = op as OperandProperty;
            if (!ReferenceEquals(prop, null)) return EvalProperty(prop.PropertyName);
            var val = op as OperandValue;
            if (!ReferenceEquals(val, null)) return val.Value;
            var bin = op as BinaryOperator;
            if (!ReferenceEquals(bin, null)) return EvalBinary(bin.OperatorType, Eval(bin.LeftOperand), Eval(bin.RightOperand));
            var grp = op as GroupOperator;
            if (!ReferenceEquals(grp, null))
            {
                if (grp.OperatorType == GroupOperatorType.And) return grp.Operands.All(o => ToBool(Eval(o)));
                return grp.Operands.Any(o => ToBool(Eval(o)));
            }
            var un = op as UnaryOperator;
            if (!ReferenceEquals(un, null))
            {
                var v = Eval(un.Operand);
                switch (un.OperatorType)
                {
                    case UnaryOperatorType.Not: return !ToBool(v);
                    case UnaryOperatorType.IsNull: return IsNullValue(v);
                    case UnaryOperatorType.Minus: return v == null ? null : EvalBinary(BinaryOperatorType.Minus, 0, v);
                    case UnaryOperatorType.Plus: return v;
                    default: return v == null ? null : (object)~Convert.ToInt64(v);
                }
            }
            var inop = op as InOperator;
            if (!ReferenceEquals(inop, null))
            {
                var v = Eval(inop.LeftOperand);
                return inop.Operands.Any(o => AreEqual(v, Eval(o)));
            }
            var bt = op as BetweenOperator;
            if (!ReferenceEquals(bt, null))
            {
                var v = Eval(bt.TestExpression);
                var a = Eval(bt.BeginExpression); var b = Eval(bt.EndExpression);
                if (v == null || a == null || b == null) return false;
                return Compare(v, a) >= 0 && Compare(v, b) <= 0;
            }
            var fn = op as FunctionOperator;
            if (!ReferenceEquals(fn, null)) return EvalFunction(fn);
            var ag = op as AggregateOperand;
            if (!ReferenceEquals(ag, null))
            {
                IEnumerable<object> source;
                if (ag.IsTopLevel) source = topLevelSource ?? Enumerable.Empty<object>();
                else
                {
                    var coll = EvalProperty(ag.CollectionProperty.PropertyName) as IEnumerable;
                    source = coll == null || coll is string ? Enumerable.Empty<object>() : coll.Cast<object>();
                }
                return Aggregate(source, ag.Condition, ag.AggregateType, ag.AggregatedExpression);
            }
            var jo = op as JoinOperand;
            if (!ReferenceEquals(jo, null))
            {
                var type = FindType(jo.JoinTypeName);
                if (type == null) throw new InvalidOperationException("Unknown class in join: " + jo.JoinTypeName);
                var all = session.GetObjects(XPClassInfo.Get(type), null).Cast<object>();
                return Aggregate(all, jo.Condition, jo.AggregateType, jo.AggregatedExpression);
            }
            throw new NotSupportedException("Criteria operator " + op.GetType().Name);
        }

        object Aggregate(IEnumerable<object> source, CriteriaOperator condition, Aggregate type, CriteriaOperator expression)
        {
            var outer = Current;
            var items = source.Where(o => ReferenceEquals(condition, null) || FitNested(o, condition)).ToList();
            switch (type)
            {
                case Filtering.Aggregate.Exists: return items.Count > 0;
                case Filtering.Aggregate.Count: return items.Count;
                case Filtering.Aggregate.Single:
                    if (items.Count == 0) return null;
                    return ReferenceEquals(expression, null) ? items[0] : EvaluateNested(items[0], expression);
            }
            var values = items.Select(o => EvaluateNested(o, expression)).Where(v => v != null).ToList();
            if (values.Count == 0) return type == Filtering.Aggregate.Sum ? (object)0 : null;
            switch (type)
            {
                case Filtering.Aggregate.Max: return values.Aggregate((a, b) => Compare(a, b) >= 0 ? a : b);
                case Filtering.Aggregate.Min: return values.Aggregate((a, b) => Compare(a, b) <= 0 ? a : b);
                case Filtering.Aggregate.Sum: return values.Aggregate((a, b) => EvalBinary(BinaryOperatorType.Plus, a, b));
                default:
                    var sum = values.Aggregate((a, b) => EvalBinary(BinaryOperatorType.Plus, a, b));
                    if (sum is decimal) return (decimal)sum / values.Count;
                    return Convert.ToDouble(sum, CultureInfo.InvariantCulture) / values.Count;
            }
        }

        bool FitNested(object o, CriteriaOperator c) { return ToBool(EvaluateNested(o, c)); }

        object EvaluateNested(object o, CriteriaOperator c)
        {
            var old = topLevelSource;
            topLevelSource = null;
            contexts.Add(o);
            try { return Eval(c); }
            finally { contexts.RemoveAt(contexts.Count - 1); topLevelSource = old; }
        }

        static Type FindType(string name)
        {
            foreach (var asm in AppDomain.CurrentDomain.GetAssemblies())
            {
                Type[] types;
                try { types = asm.GetTypes(); } catch (System.Reflection.ReflectionTypeLoadException e) { types = e.Types.Where(t => t != null).ToArray(); }
                var t = types.FirstOrDefault(x => typeof(PersistentBase).IsAssignableFrom(x) && (x.FullName == name || x.Name == name));
                if (t != null) return t;
            }
            return null;
        }

        object EvalProperty(string path)
        {
            int level = contexts.Count - 1;
            while (path.StartsWith("^.")) { path = path.Substring(2); level--; }
            if (level < 0) throw new InvalidOperationException("No parent context for ^ in criteria");
            return GetPathValue(session, contexts[level], path);
        }

        /// <summary>Value of a dotted path such as "Client.ClientFirstLastName" on an object, view record or row.</summary>
        public static object GetPathValue(Session session, object target, string path)
        {
            object o = target;
            foreach (var part in path.Split('.'))
            {
                if (o == null) return null;
                if (part == "This") continue;
                o = GetMember(o, part);
                if (o is DBNull) o = null;
            }
            return o;
        }

        static object GetMember(object o, string name)
        {
            var pb = o as PersistentBase;
            if (pb != null)
            {
                var m = pb.ClassInfo.FindMember(name);
                if (m != null) return m.GetValue(o);
            }
            var vr = o as ViewRecord;
            if (vr != null) return vr[name];
            var dv = o as DataViewRecord;
            if (dv != null) return dv[name];
            var drv = o as DataRowView;
            if (drv != null) return drv[name];
            var dr = o as DataRow;
            if (dr != null) return dr[name];
            var dict = o as IDictionary;
            if (dict != null) return dict[name];
            var pd = TypeDescriptor.GetProperties(o).Find(name, true);
            if (pd != null) return pd.GetValue(o);
            var fi = o.GetType().GetField(name);
            if (fi != null) return fi.GetValue(o);
            throw new InvalidOperationException(string.Format("Property '{0}' not found on {1}", name, o.GetType().Name));
        }

        // ---------- values ----------

        static bool IsNullValue(object v) { return v == null || v is DBNull; }

        public static bool ToBool(object v)
        {
            if (v == null || v is DBNull) return false;
            if (v is bool) return (bool)v;
            if (v is string) return ((string)v).Equals("true", StringComparison.OrdinalIgnoreCase) || (string)v == "1";
            return Convert.ToDouble(v, CultureInfo.InvariantCulture) != 0;
        }

        static bool IsNumeric(object v)
        {
            return v is int || v is long || v is short || v is byte || v is decimal || v is double || v is float || v is uint || v is ulong || v is ushort || v is sbyte || v is Enum || v is bool;
        }

        static object Key(object v)
        {
            var pb = v as PersistentBase;
            return pb != null ? pb.ClassInfo.GetId(pb) : v;
        }

        public static bool AreEqual(object a, object b)
        {
            if (IsNullValue(a) || IsNullValue(b)) return IsNullValue(a) && IsNullValue(b);
            if (ReferenceEquals(a, b)) return true;
            if (a is PersistentBase && b is PersistentBase) return ReferenceEquals(a, b) || a.GetType() == b.GetType() && Equals(Key(a), Key(b));
            return Compare(a, b) == 0;
        }

        /// <summary>Compares like the database would: numbers and booleans by value, strings without case, references by key.</summary>
        public static int Compare(object a, object b)
        {
            a = Key(a); b = Key(b);
            if (IsNullValue(a) && IsNullValue(b)) return 0;
            if (IsNullValue(a)) return -1;
            if (IsNullValue(b)) return 1;
            if (IsNumeric(a) && IsNumeric(b))
            {
                if (a is double || b is double || a is float || b is float)
                    return Convert.ToDouble(Num(a), CultureInfo.InvariantCulture).CompareTo(Convert.ToDouble(Num(b), CultureInfo.InvariantCulture));
                return Convert.ToDecimal(Num(a), CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(Num(b), CultureInfo.InvariantCulture));
            }
            if (a is Guid || b is Guid) return ToGuid(a).CompareTo(ToGuid(b));
            if (a is DateTime || b is DateTime) return ToDate(a).CompareTo(ToDate(b));
            if (a is TimeSpan && b is TimeSpan) return ((TimeSpan)a).CompareTo((TimeSpan)b);
            if (IsNumeric(a) && b is string) { decimal d; if (decimal.TryParse((string)b, NumberStyles.Any, CultureInfo.InvariantCulture, out d)) return Convert.ToDecimal(Num(a)).CompareTo(d); }
            if (IsNumeric(b) && a is string) { decimal d; if (decimal.TryParse((string)a, NumberStyles.Any, CultureInfo.InvariantCulture, out d)) return d.CompareTo(Convert.ToDecimal(Num(b))); }
            return string.Compare(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.OrdinalIgnoreCase);
        }

        static object Num(object v)
        {
            if (v is bool) return (bool)v ? 1 : 0;
            if (v is Enum) return Convert.ToInt64(v);
            return v;
        }

        static Guid ToGuid(object v)
        {
            if (v is Guid) return (Guid)v;
            if (v is byte[]) return new Guid((byte[])v);
            Guid g;
            return Guid.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), out g) ? g : Guid.Empty;
        }

        static DateTime ToDate(object v)
        {
            if (v is DateTime) return (DateTime)v;
            if (v is string) return DateTime.Parse((string)v, CultureInfo.InvariantCulture);
            return Convert.ToDateTime(v, CultureInfo.InvariantCulture);
        }

        object EvalBinary(BinaryOperatorType type, object a, object b)
        {
            switch (type)
            {
                case BinaryOperatorType.Equal: return AreEqual(a, b);
                case BinaryOperatorType.NotEqual:
                    if (IsNullValue(a) || IsNullValue(b)) return !(IsNullValue(a) && IsNullValue(b));
                    return !AreEqual(a, b);
                case BinaryOperatorType.Greater: return !IsNullValue(a) && !IsNullValue(b) && Compare(a, b) > 0;
                case BinaryOperatorType.Less: return !IsNullValue(a) && !IsNullValue(b) && Compare(a, b) < 0;
                case BinaryOperatorType.GreaterOrEqual: return !IsNullValue(a) && !IsNullValue(b) && Compare(a, b) >= 0;
                case BinaryOperatorType.LessOrEqual: return !IsNullValue(a) && !IsNullValue(b) && Compare(a, b) <= 0;
                case BinaryOperatorType.Like:
                    if (IsNullValue(a) || IsNullValue(b)) return false;
                    return Like(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture));
            }
            if (IsNullValue(a) || IsNullValue(b)) return null;
            if (type == BinaryOperatorType.Plus && (a is string || b is string))
                return Convert.ToString(a, CultureInfo.InvariantCulture) + Convert.ToString(b, CultureInfo.InvariantCulture);
            if (a is DateTime && b is TimeSpan)
                return type == BinaryOperatorType.Plus ? (DateTime)a + (TimeSpan)b : (DateTime)a - (TimeSpan)b;
            if (a is DateTime && b is DateTime && type == BinaryOperatorType.Minus) return (DateTime)a - (DateTime)b;
            if (a is TimeSpan && b is TimeSpan)
                return type == BinaryOperatorType.Plus ? (TimeSpan)a + (TimeSpan)b : (TimeSpan)a - (TimeSpan)b;
            a = Num(a); b = Num(b);
            if (a is string) a = decimal.Parse((string)a, CultureInfo.InvariantCulture);
            if (b is string) b = decimal.Parse((string)b, CultureInfo.InvariantCulture);
            bool integral = (a is int || a is long || a is short || a is byte) && (b is int || b is long || b is short || b is byte);
            if (integral)
            {
                long x = Convert.ToInt64(a), y = Convert.ToInt64(b), r;
                switch (type)
                {
                    case BinaryOperatorType.Plus: r = x + y; break;
                    case BinaryOperatorType.Minus: r = x - y; break;
                    case BinaryOperatorType.Multiply: r = x * y; break;
                    case BinaryOperatorType.Divide: r = x / y; break;
                    case BinaryOperatorType.Modulo: r = x % y; break;
                    case BinaryOperatorType.BitwiseAnd: r = x & y; break;
                    case BinaryOperatorType.BitwiseOr: r = x | y; break;
                    default: r = x ^ y; break;
                }
                return a is long || b is long || r > int.MaxValue || r < int.MinValue ? (object)r : (int)r;
            }
            if (a is double || b is double || a is float || b is float)
            {
                double x = Convert.ToDouble(a, CultureInfo.InvariantCulture), y = Convert.ToDouble(b, CultureInfo.InvariantCulture);
                switch (type)
                {
                    case BinaryOperatorType.Plus: return x + y;
                    case BinaryOperatorType.Minus: return x - y;
                    case BinaryOperatorType.Multiply: return x * y;
                    case BinaryOperatorType.Divide: return x / y;
                    case BinaryOperatorType.Modulo: return x % y;
                }
            }
            else
            {
                decimal x = Convert.ToDecimal(a, CultureInfo.InvariantCulture), y = Convert.ToDecimal(b, CultureInfo.InvariantCulture);
                switch (type)
                {
                    case BinaryOperatorType.Plus: return x + y;
                    case BinaryOperatorType.Minus: return x - y;
                    case BinaryOperatorType.Multiply: return x * y;
                    case BinaryOperatorType.Divide: return x / y;
                    case BinaryOperatorType.Modulo: return x % y;
                }
            }
            throw new NotSupportedException("Operator " + type + " on " + a.GetType().Name);
        }

        static bool Like(string value, string pattern)
        {
            var rx = "^" + Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") + "$";
            return Regex.IsMatch(value, rx, RegexOptions.IgnoreCase | RegexOptions.Singleline);
        }

        // ---------- functions ----------

        object EvalFunction(FunctionOperator fn)
        {
            var ops = fn.Operands;
            Func<int, object> arg = i => Eval(ops[i]);
            Func<int, string> str = i => { var v = arg(i); return v == null ? null : Convert.ToString(v, CultureInfo.InvariantCulture); };
            Func<int, DateTime?> date = i => { var v = arg(i); return v == null ? (DateTime?)null : ToDate(v); };
            Func<int, int> integer = i => Convert.ToInt32(arg(i), CultureInfo.InvariantCulture);
            Func<int, double> dbl = i => Convert.ToDouble(arg(i), CultureInfo.InvariantCulture);
            var today = DateTime.Today;
            switch (fn.OperatorType)
            {
                case FunctionOperatorType.Iif:
                    for (int i = 0; i + 1 < ops.Count; i += 2) if (ToBool(arg(i))) return arg(i + 1);
                    return ops.Count % 2 == 1 ? arg(ops.Count - 1) : null;
                case FunctionOperatorType.IsNull:
                    if (ops.Count == 1) return IsNullValue(arg(0));
                    { var v = arg(0); return IsNullValue(v) ? arg(1) : v; }
                case FunctionOperatorType.IsNullOrEmpty: { var v = arg(0); return IsNullValue(v) || v is string && ((string)v).Length == 0; }
                case FunctionOperatorType.Trim: return str(0)?.Trim();
                case FunctionOperatorType.Len: { var s = str(0); return s == null ? null : (object)s.Length; }
                case FunctionOperatorType.Substring:
                    {
                        var s = str(0); if (s == null) return null;
                        int start = Math.Min(integer(1), s.Length);
                        return ops.Count > 2 ? s.Substring(start, Math.Min(integer(2), s.Length - start)) : s.Substring(start);
                    }
                case FunctionOperatorType.Upper: return str(0)?.ToUpperInvariant();
                case FunctionOperatorType.Lower: return str(0)?.ToLowerInvariant();
                case FunctionOperatorType.Concat: return string.Concat(ops.Select(o => Convert.ToString(Eval(o), CultureInfo.InvariantCulture)));
                case FunctionOperatorType.ToStr: return str(0);
                case FunctionOperatorType.Replace: return str(0)?.Replace(str(1), str(2));
                case FunctionOperatorType.Reverse: { var s = str(0); return s == null ? null : new string(s.Reverse().ToArray()); }
                case FunctionOperatorType.Insert: return str(0)?.Insert(integer(1), str(2));
                case FunctionOperatorType.CharIndex:
                    {
                        var s = str(1); if (s == null) return null;
                        return ops.Count > 2 ? s.IndexOf(str(0), integer(2), StringComparison.Ordinal) : s.IndexOf(str(0), StringComparison.Ordinal);
                    }
                case FunctionOperatorType.Remove: return ops.Count > 2 ? str(0)?.Remove(integer(1), integer(2)) : str(0)?.Remove(integer(1));
                case FunctionOperatorType.PadLeft: return str(0)?.PadLeft(integer(1), ops.Count > 2 ? str(2)[0] : ' ');
                case FunctionOperatorType.PadRight: return str(0)?.PadRight(integer(1), ops.Count > 2 ? str(2)[0] : ' ');
                case FunctionOperatorType.StartsWith: { var s = str(0); var t = str(1); return s != null && t != null && s.StartsWith(t, StringComparison.OrdinalIgnoreCase); }
                case FunctionOperatorType.EndsWith: { var s = str(0); var t = str(1); return s != null && t != null && s.EndsWith(t, StringComparison.OrdinalIgnoreCase); }
                case FunctionOperatorType.Contains: { var s = str(0); var t = str(1); return s != null && t != null && s.IndexOf(t, StringComparison.OrdinalIgnoreCase) >= 0; }
                case FunctionOperatorType.Abs: { var v = arg(0); return v == null ? null : EvalBinary(BinaryOperatorType.Multiply, v, Compare(v, 0) < 0 ? -1 : 1); }
                case FunctionOperatorType.Round:
                    {
                        var v = arg(0); if (v == null) return null;
                        int digits = ops.Count > 1 ? integer(1) : 0;
                        return v is decimal ? (object)Math.Round((decimal)v, digits, MidpointRounding.AwayFromZero) : Math.Round(Convert.ToDouble(v), digits, MidpointRounding.AwayFromZero);
                    }
                case FunctionOperatorType.Floor: return Math.Floor(dbl(0));
                case FunctionOperatorType.Ceiling: return Math.Ceiling(dbl(0));
                case FunctionOperatorType.Power: return Math.Pow(dbl(0), dbl(1));
                case FunctionOperatorType.Sqr: return Math.Sqrt(dbl(0));
                case FunctionOperatorType.Sign: return Math.Sign(dbl(0));
                case FunctionOperatorType.Max: { var a = arg(0); var b = arg(1); return Compare(a, b) >= 0 ? a : b; }
                case FunctionOperatorType.Min: { var a = arg(0); var b = arg(1); return Compare(a, b) <= 0 ? a : b; }
                case FunctionOperatorType.ToInt: return Convert.ToInt32(arg(0), CultureInfo.InvariantCulture);
                case FunctionOperatorType.ToLong: return Convert.ToInt64(arg(0), CultureInfo.InvariantCulture);
                case FunctionOperatorType.ToFloat: return Convert.ToSingle(arg(0), CultureInfo.InvariantCulture);
                case FunctionOperatorType.ToDouble: return dbl(0);
                case FunctionOperatorType.ToDecimal: return Convert.ToDecimal(arg(0), CultureInfo.InvariantCulture);
                case FunctionOperatorType.Now:
                case FunctionOperatorType.LocalDateTimeNow: return DateTime.Now;
                case FunctionOperatorType.UtcNow: return DateTime.UtcNow;
                case FunctionOperatorType.Today:
                case FunctionOperatorType.LocalDateTimeToday: return today;
                case FunctionOperatorType.LocalDateTimeYesterday: return today.AddDays(-1);
                case FunctionOperatorType.LocalDateTimeTomorrow: return today.AddDays(1);
                case FunctionOperatorType.LocalDateTimeDayAfterTomorrow: return today.AddDays(2);
                // Weeks always start on Sunday here, because DayOfWeek counts from Sunday as 0 (a
                // Wednesday subtracts 3 days); DevExpress takes the first day of the week from the
                // current culture.
                case FunctionOperatorType.LocalDateTimeThisWeek: return today.AddDays(-(int)today.DayOfWeek);
                case FunctionOperatorType.LocalDateTimeLastWeek: return today.AddDays(-(int)today.DayOfWeek - 7);
                case FunctionOperatorType.LocalDateTimeNextWeek: return today.AddDays(-(int)today.DayOfWeek + 7);
                case FunctionOperatorType.LocalDateTimeTwoWeeksAway: return today.AddDays(-(int)today.DayOfWeek + 14);
                case FunctionOperatorType.LocalDateTimeThisMonth: return new DateTime(today.Year, today.Month, 1);
                case FunctionOperatorType.LocalDateTimeLastMonth: return new DateTime(today.Year, today.Month, 1).AddMonths(-1);
                case FunctionOperatorType.LocalDateTimeNextMonth: return new DateTime(today.Year, today.Month, 1).AddMonths(1);
                case FunctionOperatorType.LocalDateTimeTwoMonthsAway: return new DateTime(today.Year, today.Month, 1).AddMonths(2);
                case FunctionOperatorType.LocalDateTimeThisYear: return new DateTime(today.Year, 1, 1);
                case FunctionOperatorType.LocalDateTimeLastYear: return new DateTime(today.Year - 1, 1, 1);
                case FunctionOperatorType.LocalDateTimeNextYear: return new DateTime(today.Year + 1, 1, 1);
                case FunctionOperatorType.LocalDateTimeTwoYearsAway: return new DateTime(today.Year + 2, 1, 1);
                case FunctionOperatorType.LocalDateTimeYearBeforeToday: return today.AddYears(-1);
                case FunctionOperatorType.IsThisWeek: { var d = date(0); var s = today.AddDays(-(int)today.DayOfWeek); return d != null && d >= s && d < s.AddDays(7); }
                case FunctionOperatorType.IsThisMonth: { var d = date(0); return d != null && d.Value.Year == today.Year && d.Value.Month == today.Month; }
                case FunctionOperatorType.IsThisYear: { var d = date(0); return d != null && d.Value.Year == today.Year; }
                case FunctionOperatorType.IsOutlookIntervalToday: { var d = date(0); return d != null && d.Value.Date == today; }
                case FunctionOperatorType.IsOutlookIntervalYesterday: { var d = date(0); return d != null && d.Value.Date == today.AddDays(-1); }
                case FunctionOperatorType.IsOutlookIntervalTomorrow: { var d = date(0); return d != null && d.Value.Date == today.AddDays(1); }
                case FunctionOperatorType.GetDate: return date(0)?.Date;
                case FunctionOperatorType.GetYear: return date(0)?.Year;
                case FunctionOperatorType.GetMonth: return date(0)?.Month;
                case FunctionOperatorType.GetDay: return date(0)?.Day;
                case FunctionOperatorType.GetHour: return date(0)?.Hour;
                case FunctionOperatorType.GetMinute: return date(0)?.Minute;
                case FunctionOperatorType.GetSecond: return date(0)?.Second;
                case FunctionOperatorType.GetMilliSecond: return date(0)?.Millisecond;
                case FunctionOperatorType.GetDayOfWeek: { var d = date(0); return d == null ? null : (object)(int)d.Value.DayOfWeek; }
                case FunctionOperatorType.GetDayOfYear: return date(0)?.DayOfYear;
                case FunctionOperatorType.GetTimeOfDay: return date(0)?.TimeOfDay;
                case FunctionOperatorType.AddDays: return date(0)?.AddDays(dbl(1));
                case FunctionOperatorType.AddMonths: return date(0)?.AddMonths(integer(1));
                case FunctionOperatorType.AddYears: return date(0)?.AddYears(integer(1));
                case FunctionOperatorType.AddHours: return date(0)?.AddHours(dbl(1));
                case FunctionOperatorType.AddMinutes: return date(0)?.AddMinutes(dbl(1));
                case FunctionOperatorType.AddSeconds: return date(0)?.AddSeconds(dbl(1));
                case FunctionOperatorType.AddMilliSeconds: return date(0)?.AddMilliseconds(dbl(1));
                case FunctionOperatorType.AddTicks: return date(0)?.AddTicks(Convert.ToInt64(arg(1)));
                case FunctionOperatorType.AddTimeSpan: return date(0)?.Add((TimeSpan)arg(1));
                case FunctionOperatorType.DateDiffDay: return DateDiff(date(0), date(1), (a, b) => (int)(b.Date - a.Date).TotalDays);
                case FunctionOperatorType.DateDiffMonth: return DateDiff(date(0), date(1), (a, b) => (b.Year - a.Year) * 12 + b.Month - a.Month);
                case FunctionOperatorType.DateDiffYear: return DateDiff(date(0), date(1), (a, b) => b.Year - a.Year);
                case FunctionOperatorType.DateDiffHour: return DateDiff(date(0), date(1), (a, b) => (int)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)).TotalHours);
                case FunctionOperatorType.DateDiffMinute: return DateDiff(date(0), date(1), (a, b) => (int)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)).TotalMinutes);
                case FunctionOperatorType.DateDiffSecond: return DateDiff(date(0), date(1), (a, b) => (int)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)).TotalSeconds);
                case FunctionOperatorType.DateDiffMilliSecond: return DateDiff(date(0), date(1), (a, b) => (int)(b - a).TotalMilliseconds);
                case FunctionOperatorType.DateDiffTick: { var a = date(0); var b = date(1); return a == null || b == null ? null : (object)(b.Value - a.Value).Ticks; }
            }
            // Every Custom function ends here and throws, naming the function given as the first
            // operand; DevExpress instead calls the custom function registered under that name.
            throw new NotSupportedException("Criteria function " + (fn.OperatorType == FunctionOperatorType.Custom && ops.Count > 0 ? Convert.ToString(((OperandValue)ops[0]).Value) : fn.OperatorType.ToString()));
        }

        static DateTime Trunc(DateTime d, long ticks) { return new DateTime(d.Ticks - d.Ticks % ticks); }

        static object DateDiff(DateTime? a, DateTime? b, Func<DateTime, DateTime, int> f)
        {
            return a == null || b == null ? null : (object)f(a.Value, b.Value);
        }
    }
}
