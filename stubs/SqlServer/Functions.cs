// Stand-in for Microsoft SQL Server: the T-SQL built-in functions that SQLite lacks, registered on
// every connection as tsql_* functions (the translator renames the calls).
using System.Globalization;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

static class Functions
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    static bool IsNull(object v) => v == null || v is DBNull;

    static void Add(SqliteConnection c, string name, Func<object[], object> f, bool deterministic = true) =>
        c.CreateFunction(name, (object[] a) => f(a) ?? DBNull.Value, deterministic);

    public static void Register(SqliteConnection c)
    {
        Add(c, "tsql_add", a => Plus(a[0], a[1]));
        Add(c, "tsql_convert", a => Convert(Values.ToText(a[0]), a[1], a.Length > 2 && !IsNull(a[2]) ? System.Convert.ToInt32(a[2]) : -1));
        Add(c, "tsql_dateadd", a => IsNull(a[1]) || IsNull(a[2]) ? null : DateAdd(Values.ToText(a[0]), System.Convert.ToInt64(a[1]), Values.ToDateTime(a[2])).ToString(Values.DateFormat, Inv));
        Add(c, "tsql_datediff", a => IsNull(a[1]) || IsNull(a[2]) ? null : DateDiff(Values.ToText(a[0]), Values.ToDateTime(a[1]), Values.ToDateTime(a[2])));
        Add(c, "tsql_datepart", a => IsNull(a[1]) ? null : DatePart(Values.ToText(a[0]), Values.ToDateTime(a[1])));
        Add(c, "tsql_datename", a => IsNull(a[1]) ? null : DateName(Values.ToText(a[0]), Values.ToDateTime(a[1])));
        // Returns the current time as text in Values.DateFormat rather than as a datetime value,
        // which is what SQL Server's GETDATE and GETUTCDATE give.
        Add(c, "tsql_getdate", a => DateTime.Now.ToString(Values.DateFormat, Inv), false);
        Add(c, "tsql_getutcdate", a => DateTime.UtcNow.ToString(Values.DateFormat, Inv), false);
        Add(c, "tsql_newid", a => Guid.NewGuid().ToString("D").ToUpperInvariant(), false);
        Add(c, "tsql_len", a => IsNull(a[0]) ? null : (object)(long)Values.ToText(a[0]).TrimEnd(' ').Length);
        // Every string is counted at two bytes per character and every other non-binary value at 8
        // bytes, whereas SQL Server gives one byte per character for varchar and the storage size
        // of the actual type, such as 4 for int.
        Add(c, "tsql_datalength", a => IsNull(a[0]) ? null : (object)(long)(a[0] is byte[] b ? b.Length : a[0] is string t ? t.Length * 2 : 8));
        Add(c, "tsql_charindex", a =>
        {
            if (IsNull(a[0]) || IsNull(a[1])) return null;
            int start = a.Length > 2 && !IsNull(a[2]) ? Math.Max(1, System.Convert.ToInt32(a[2])) : 1;
            var s = Values.ToText(a[1]);
            if (start > s.Length) return 0L;
            return (long)(s.IndexOf(Values.ToText(a[0]), start - 1, StringComparison.OrdinalIgnoreCase) + 1);
        });
        // A negative length gives an empty string here and in tsql_right, while SQL Server's LEFT
        // and RIGHT raise an invalid length error.
        Add(c, "tsql_left", a => IsNull(a[0]) ? null : Left(Values.ToText(a[0]), System.Convert.ToInt32(a[1])));
        Add(c, "tsql_right", a =>
        {
            if (IsNull(a[0])) return null;
            var s = Values.ToText(a[0]);
            int n = Math.Max(0, System.Convert.ToInt32(a[1]));
            return n >= s.Length ? s : s.Substring(s.Length - n);
        });
        Add(c, "tsql_isnumeric", a => !IsNull(a[0]) && (a[0] is long or double || double.TryParse(Values.ToText(a[0]), NumberStyles.Any, Inv, out _)) ? 1L : 0L);
        Add(c, "tsql_ceiling", a => IsNull(a[0]) ? null : Num(Math.Ceiling(System.Convert.ToDouble(a[0], Inv))));
        Add(c, "tsql_floor", a => IsNull(a[0]) ? null : Num(Math.Floor(System.Convert.ToDouble(a[0], Inv))));
        Add(c, "tsql_square", a => IsNull(a[0]) ? null : (object)Math.Pow(System.Convert.ToDouble(a[0], Inv), 2));
        Add(c, "tsql_power", a => IsNull(a[0]) || IsNull(a[1]) ? null : (object)Math.Pow(System.Convert.ToDouble(a[0], Inv), System.Convert.ToDouble(a[1], Inv)));
        Add(c, "tsql_round", a =>
        {
            if (IsNull(a[0])) return null;
            int digits = a.Length > 1 ? System.Convert.ToInt32(a[1]) : 0;
            bool truncate = a.Length > 2 && !IsNull(a[2]) && System.Convert.ToInt64(a[2]) != 0;
            var d = System.Convert.ToDecimal(a[0], Inv);
            decimal f = (decimal)Math.Pow(10, Math.Abs(digits));
            decimal r = digits >= 0
                ? (truncate ? Math.Truncate(d * f) / f : Math.Round(d, Math.Min(digits, 28), MidpointRounding.AwayFromZero))
                : (truncate ? Math.Truncate(d / f) * f : Math.Round(d / f, MidpointRounding.AwayFromZero) * f);
            return a[0] is long ? (object)(long)r : (double)r;
        });
        // A negative count gives an empty string here and in tsql_replicate, where SQL Server's
        // SPACE and REPLICATE return NULL.
        Add(c, "tsql_space", a => IsNull(a[0]) ? null : new string(' ', Math.Max(0, System.Convert.ToInt32(a[0]))));
        Add(c, "tsql_replicate", a => IsNull(a[0]) ? null : string.Concat(Enumerable.Repeat(Values.ToText(a[0]), Math.Max(0, System.Convert.ToInt32(a[1])))));
        Add(c, "tsql_str", a =>
        {
            if (IsNull(a[0])) return null;
            int len = a.Length > 1 ? System.Convert.ToInt32(a[1]) : 10, dec = a.Length > 2 ? System.Convert.ToInt32(a[2]) : 0;
            var s = System.Convert.ToDouble(a[0], Inv).ToString("F" + dec, Inv);
            return s.Length > len ? new string('*', len) : s.PadLeft(len);
        });
        // NULL parts are not checked, so Convert.ToInt32 throws on them, whereas SQL Server's
        // DATEFROMPARTS returns NULL when any argument is NULL.
        Add(c, "tsql_datefromparts", a => new DateTime(System.Convert.ToInt32(a[0]), System.Convert.ToInt32(a[1]), System.Convert.ToInt32(a[2])).ToString(Values.DateFormat, Inv));
        Add(c, "tsql_eomonth", a =>
        {
            if (IsNull(a[0])) return null;
            var d = Values.ToDateTime(a[0]).Date;
            if (a.Length > 1) d = d.AddMonths(System.Convert.ToInt32(a[1]));
            return new DateTime(d.Year, d.Month, DateTime.DaysInMonth(d.Year, d.Month)).ToString(Values.DateFormat, Inv);
        });
    }

    static object Num(double d) => Math.Abs(d) < 9e18 ? (object)(long)d : d;

    static string Left(string s, int n) => n >= s.Length ? s : s.Substring(0, Math.Max(0, n));

    static bool IsNumber(object v, out double d)
    {
        d = 0;
        if (v is long l) { d = l; return true; }
        if (v is double x) { d = x; return true; }
        return v is string s && double.TryParse(s.Trim(), NumberStyles.Float, Inv, out d);
    }

    // SQL Server's +: strings join, numbers add, a number added to a date adds days.
    static object Plus(object a, object b)
    {
        if (IsNull(a) || IsNull(b)) return null;
        if (a is string sa && b is string sb) return sa + sb;
        if (a is byte[] ba && b is byte[] bb) return ba.Concat(bb).ToArray();
        if (a is long la && b is long lb)
        {
            try { return checked(la + lb); } catch (OverflowException) { return (double)la + lb; }
        }
        if (a is string ds && b is long or double && !IsNumber(a, out _) && Values.TryDate(ds, out var dt))
            return dt.AddDays(System.Convert.ToDouble(b)).ToString(Values.DateFormat, Inv);
        if (IsNumber(a, out var x) && IsNumber(b, out var y))
        {
            var r = x + y;
            if ((a is long || a is string) && (b is long || b is string) && Math.Floor(r) == r && Math.Abs(r) < 9e18 &&
                !(Values.ToText(a).Contains('.') || Values.ToText(b).Contains('.'))) return (long)r;
            return r;
        }
        // A string that is neither a number nor a date, added to a number, ends up concatenated
        // here, where SQL Server converts the string to the number's type and fails the
        // conversion.
        return Values.ToText(a) + Values.ToText(b);
    }

    static string BaseType(string type)
    {
        type = type.Trim().ToLowerInvariant();
        int p = type.IndexOf('(');
        return (p >= 0 ? type.Substring(0, p) : type).Trim();
    }

    static int? Length(string type)
    {
        int p = type.IndexOf('(');
        if (p < 0) return null;
        var inner = type.Substring(p + 1).TrimEnd(')', ' ').Split(',')[0].Trim();
        return int.TryParse(inner, out var n) ? n : null;
    }

    static readonly Dictionary<int, string> DateStyles = new()
    {
        [1] = "MM/dd/yy", [101] = "MM/dd/yyyy", [2] = "yy.MM.dd", [102] = "yyyy.MM.dd", [3] = "dd/MM/yy", [103] = "dd/MM/yyyy",
        [4] = "dd.MM.yy", [104] = "dd.MM.yyyy", [5] = "dd-MM-yy", [105] = "dd-MM-yyyy", [6] = "dd MMM yy", [106] = "dd MMM yyyy",
        [7] = "MMM dd, yy", [107] = "MMM dd, yyyy", [8] = "HH:mm:ss", [108] = "HH:mm:ss", [10] = "MM-dd-yy", [110] = "MM-dd-yyyy",
        [11] = "yy/MM/dd", [111] = "yyyy/MM/dd", [12] = "yyMMdd", [112] = "yyyyMMdd", [20] = "yyyy-MM-dd HH:mm:ss", [120] = "yyyy-MM-dd HH:mm:ss",
        [21] = "yyyy-MM-dd HH:mm:ss.fff", [121] = "yyyy-MM-dd HH:mm:ss.fff", [23] = "yyyy-MM-dd", [126] = "yyyy-MM-ddTHH:mm:ss.fff",
        [0] = "MMM d yyyy h:mmtt", [100] = "MMM d yyyy h:mmtt",
    };

    static DateTime ParseDate(object v, int style)
    {
        if (v is string s && style >= 0 && DateStyles.TryGetValue(style, out var f) &&
            DateTime.TryParseExact(s.Trim(), new[] { f, f + " HH:mm:ss", f + " HH:mm" }, Inv, DateTimeStyles.AllowWhiteSpaces, out var d))
            return d;
        return Values.ToDateTime(v);
    }

    // CONVERT(type, value[, style]) and CAST(value AS type).
    static object Convert(string type, object v, int style)
    {
        if (IsNull(v)) return null;
        string t = BaseType(type);
        switch (t)
        {
            case "int": case "integer": case "bigint": case "smallint": case "tinyint":
                if (v is long) return v;
                if (v is double d) return (long)Math.Truncate(d);
                if (long.TryParse(Values.ToText(v).Trim(), NumberStyles.Integer, Inv, out var l)) return l;
                if (t == "integer") // SQLite's own CAST: the leading digits
                    return long.TryParse(new string(Values.ToText(v).Trim().TakeWhile(ch => char.IsDigit(ch) || ch == '-').ToArray()), NumberStyles.Integer, Inv, out l) ? l : 0L;
                // Thrown as a plain exception, so Session.Execute reports it under number 50000
                // rather than SQL Server's 245.
                throw new InvalidOperationException($"Conversion failed when converting the varchar value '{Values.ToText(v)}' to data type {t}.");
            case "bit":
                return IsNumber(v, out var b) ? (b != 0 ? 1L : 0L) : Values.ToBool(v) ? 1L : 0L;
            case "decimal": case "numeric": case "money": case "smallmoney": case "float": case "real":
                if (IsNumber(v, out var n))
                {
                    if (t is "decimal" or "numeric")
                    {
                        int p = type.IndexOf(','), scale = 0;
                        if (p > 0) int.TryParse(type.Substring(p + 1).TrimEnd(')', ' '), out scale);
                        return Math.Round(n, scale, MidpointRounding.AwayFromZero);
                    }
                    // money and smallmoney come back as the unrounded double, while SQL Server
                    // keeps exactly four decimal places for them.
                    return n;
                }
                throw new InvalidOperationException($"Error converting data type varchar to {t}.");
            case "datetime": case "datetime2": case "smalldatetime": case "datetimeoffset":
                return ParseDate(v, style).ToString(Values.DateFormat, Inv);
            case "date":
                return ParseDate(v, style).Date.ToString(Values.DateFormat, Inv);
            case "time":
                return ParseDate(v, style).ToString("HH:mm:ss.fff", Inv);
            case "uniqueidentifier":
                return Values.ToGuid(v).ToString("D").ToUpperInvariant();
            case "varbinary": case "binary": case "image":
                return Values.ToBytes(v);
            default:
            {
                string s;
                if (style >= 0 && DateStyles.TryGetValue(style, out var f) && Values.TryDate(v, out var dt)) s = dt.ToString(f, Inv);
                else s = Values.ToText(v);
                var len = Length(type);
                // With no length in the type nothing is cut, whereas SQL Server's CAST and CONVERT
                // to a character type without a length keep at most 30 characters.
                return len.HasValue && len.Value > 0 && s.Length > len.Value ? s.Substring(0, len.Value) : s;
            }
        }
    }

    static string Part(string p) => p.Trim().ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => "year",
        "quarter" or "qq" or "q" => "quarter",
        "month" or "mm" or "m" => "month",
        "dayofyear" or "dy" or "y" => "dayofyear",
        "day" or "dd" or "d" => "day",
        "week" or "wk" or "ww" => "week",
        "weekday" or "dw" or "w" => "weekday",
        "hour" or "hh" => "hour",
        "minute" or "mi" or "n" => "minute",
        "second" or "ss" or "s" => "second",
        "millisecond" or "ms" => "millisecond",
        var x => throw new InvalidOperationException($"'{x}' is not a recognized datepart option."),
    };

    static DateTime DateAdd(string part, long n, DateTime d) => Part(part) switch
    {
        "year" => d.AddYears((int)n),
        "quarter" => d.AddMonths((int)n * 3),
        "month" => d.AddMonths((int)n),
        "dayofyear" or "day" or "weekday" => d.AddDays(n),
        "week" => d.AddDays(n * 7),
        "hour" => d.AddHours(n),
        "minute" => d.AddMinutes(n),
        "second" => d.AddSeconds(n),
        _ => d.AddMilliseconds(n),
    };

    static long DateDiff(string part, DateTime a, DateTime b) => Part(part) switch
    {
        "year" => b.Year - a.Year,
        "quarter" => (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3,
        "month" => (b.Year - a.Year) * 12 + b.Month - a.Month,
        "dayofyear" or "day" or "weekday" => (long)(b.Date - a.Date).TotalDays,
        "week" => (long)((b.Date.AddDays(-(int)b.DayOfWeek) - a.Date.AddDays(-(int)a.DayOfWeek)).TotalDays / 7),
        "hour" => (long)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)).TotalHours,
        "minute" => (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)).TotalMinutes,
        "second" => (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)).TotalSeconds,
        _ => (long)(b - a).TotalMilliseconds,
    };

    static DateTime Trunc(DateTime d, long ticks) => new DateTime(d.Ticks - d.Ticks % ticks);

    /// <summary>
    /// weekday is fixed with Sunday as 1, as under SQL Server's us_english default, and no setting
    /// here shifts it the way SET DATEFIRST does.
    /// </summary>
    static long DatePart(string part, DateTime d) => Part(part) switch
    {
        "year" => d.Year,
        "quarter" => (d.Month - 1) / 3 + 1,
        "month" => d.Month,
        "dayofyear" => d.DayOfYear,
        "day" => d.Day,
        "week" => Inv.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday),
        "weekday" => (int)d.DayOfWeek + 1,
        "hour" => d.Hour,
        "minute" => d.Minute,
        "second" => d.Second,
        _ => d.Millisecond,
    };

    static string DateName(string part, DateTime d) => Part(part) switch
    {
        "month" => d.ToString("MMMM", Inv),
        "weekday" => d.ToString("dddd", Inv),
        var p => DatePart(p, d).ToString(Inv),
    };
}
