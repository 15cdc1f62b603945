// Stand-in for Microsoft SQL Server: conversions between the values SQLite keeps and the
// SQL Server types that go over the wire.
using System.Globalization;
using System.Text;

namespace SqlServerStandIn;

static class Values
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    /// <summary>
    /// Dates are stored here to the millisecond; SQL Server's datetime2 keeps up to seven
    /// fractional digits, and its datetime rounds to steps of about 3 ms.
    /// </summary>
    public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
    static readonly string[] DateFormats =
    {
        "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.FFF", "yyyyMMdd",
        "yyyy.MM.dd", "yyyy.MM.dd HH:mm:ss", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
    };

    public static bool TryDate(object v, out DateTime d)
    {
        d = default;
        if (v is DateTime dt) { d = dt; return true; }
        if (v is string s)
            return DateTime.TryParseExact(s.Trim(), DateFormats, Inv, DateTimeStyles.None, out d)
                || DateTime.TryParse(s, Inv, DateTimeStyles.None, out d);
        return false;
    }

    public static DateTime ToDateTime(object v)
    {
        if (TryDate(v, out var d)) return d;
        if (v is long or double) return new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v));
        throw new InvalidCastException("Conversion failed when converting date and/or time from character string.");
    }

    public static bool TryGuid(object v, out Guid g)
    {
        g = default;
        if (v is Guid x) { g = x; return true; }
        if (v is string s) return Guid.TryParse(s, out g);
        if (v is byte[] b && b.Length == 16) { g = new Guid(b); return true; }
        return false;
    }

    public static Guid ToGuid(object v) =>
        TryGuid(v, out var g) ? g : throw new InvalidCastException("Conversion failed when converting from a character string to uniqueidentifier.");

    /// <summary>
    /// Any string other than "1" or a case-insensitive "true" gives false here, including text such
    /// as "abc". SQL Server instead raises a conversion error on such text when converting it to
    /// bit.
    /// </summary>
    public static bool ToBool(object v) => v switch
    {
        bool b => b,
        long l => l != 0,
        double d => d != 0,
        string s => s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase),
        _ => Convert.ToBoolean(v),
    };

    public static decimal ToDecimal(object v) => v switch
    {
        string s => decimal.Parse(s, NumberStyles.Float, Inv),
        double d => (decimal)d,
        _ => Convert.ToDecimal(v, Inv),
    };

    /// <summary>
    /// A double becomes its round-trip text here. SQL Server's default conversion of float to
    /// character text gives at most six significant digits, so 1.23456789 comes out as "1.23457"
    /// there.
    /// </summary>
    public static string ToText(object v) => v switch
    {
        string s => s,
        double d => d.ToString("R", Inv),
        byte[] b => Encoding.Unicode.GetString(b),
        _ => Convert.ToString(v, Inv),
    };

    public static byte[] ToBytes(object v) => v switch
    {
        byte[] b => b,
        string s => Encoding.Unicode.GetBytes(s),
        _ => Encoding.Unicode.GetBytes(ToText(v)),
    };

    // The value as SQLite keeps it: dates as sortable text, GUIDs as upper-case text, bits as 0/1.
    public static object ToStorage(object v) => v switch
    {
        null => DBNull.Value,
        DateTime d => d.ToString(DateFormat, Inv),
        DateTimeOffset o => o.DateTime.ToString(DateFormat, Inv),
        TimeSpan t => t.ToString("c", Inv),
        Guid g => g.ToString("D").ToUpperInvariant(),
        bool b => b ? 1L : 0L,
        decimal m => (double)m,
        float f => (double)f,
        _ => v,
    };

    static bool IsWhole(object v) => v is long || (v is double d && Math.Floor(d) == d && Math.Abs(d) < 9e18);

    // Picks the wire type of a result column from its declared type and the values it holds.
    public static ColKind KindOf(string declared, List<object[]> rows, int i)
    {
        var vals = rows.Select(r => r[i]).Where(v => v != null && v is not DBNull).ToList();
        // Upper-case INTEGER/REAL/TEXT/BLOB is what the reader names from a value, not a declared type.
        string t = declared is "INTEGER" or "REAL" or "TEXT" or "BLOB" ? "" : (declared ?? "").ToLowerInvariant();
        int p = t.IndexOf('(');
        if (p >= 0) t = t.Substring(0, p);
        t = t.Trim();
        bool fitsInt = vals.All(v => IsWhole(v) && Convert.ToDouble(v) >= int.MinValue && Convert.ToDouble(v) <= int.MaxValue);
        switch (t)
        {
            case "int": case "integer": case "int4":
                if (fitsInt) return ColKind.Int4;
                if (vals.All(IsWhole)) return ColKind.Int8;
                break;
            case "bigint": if (vals.All(IsWhole)) return ColKind.Int8; break;
            case "smallint": if (vals.All(IsWhole)) return ColKind.Int2; break;
            case "tinyint": if (vals.All(IsWhole)) return ColKind.Int1; break;
            case "bit": if (vals.All(v => v is long or double || v is string s && (s == "0" || s == "1" || bool.TryParse(s, out _)))) return ColKind.Bit; break;
            case "decimal": case "numeric": case "money": case "smallmoney":
                if (vals.All(v => v is long or double || v is string s && decimal.TryParse(s, NumberStyles.Float, Inv, out _))) return ColKind.Decimal;
                break;
            case "float": case "double": if (vals.All(v => v is long or double)) return ColKind.Float; break;
            case "real": if (vals.All(v => v is long or double)) return ColKind.Real; break;
            case "datetime": case "datetime2": case "smalldatetime": case "date": case "datetimeoffset":
                if (vals.All(v => TryDate(v, out _))) return ColKind.DateTime;
                break;
            case "varbinary": case "binary": case "image": case "blob": case "timestamp": case "rowversion":
                return ColKind.VarBinaryMax;
            default:
                if (t.Contains("uniqueidentifier") || t.Contains("guid"))
                {
                    if (vals.All(v => TryGuid(v, out _))) return ColKind.Guid;
                }
                else if (t.Contains("char") || t.Contains("text") || t == "sysname" || t == "xml")
                    return vals.Any(v => v is string s && s.Length > 4000) ? ColKind.NVarCharMax : ColKind.NVarChar;
                break;
        }
        if (vals.Count == 0) return t is "integer" or "int" ? ColKind.Int4 : ColKind.NVarChar;
        // an expression's dates and GUIDs come back in the form this server keeps them in
        if (t == "" && vals.All(v => v is string s && s.Length == 23 && DateTime.TryParseExact(s, DateFormat, Inv, DateTimeStyles.None, out _))) return ColKind.DateTime;
        if (t == "" && vals.All(v => v is string s && s.Length == 36 && s == s.ToUpperInvariant() && Guid.TryParse(s, out _))) return ColKind.Guid;
        if (vals.All(v => v is long)) return fitsInt ? ColKind.Int4 : ColKind.Int8;
        if (vals.All(v => v is long or double)) return ColKind.Float;
        if (vals.All(v => v is byte[])) return ColKind.VarBinaryMax;
        return vals.Any(v => ToText(v).Length > 4000) ? ColKind.NVarCharMax : ColKind.NVarChar;
    }
}
