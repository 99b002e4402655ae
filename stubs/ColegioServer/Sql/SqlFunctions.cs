// Part of the SQL Server stand-in: the T-SQL functions (GETDATE, CONVERT, LEN, LEFT, ...) as
// SQLite functions, and the date format the stores keep (yyyy-MM-dd HH:mm:ss).
using System.Globalization;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace ColegioServer.Sql;

public static class SqlFunctions
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
    static readonly string[] DayFirst = { "dd/MM/yyyy", "d/M/yyyy", "dd/MM/yyyy HH:mm:ss", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "dd-MM-yyyy", "dd.MM.yyyy", "dd/MM/yy" };
    static readonly string[] MonthFirst = { "MM/dd/yyyy", "M/d/yyyy", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm:ss" };
    static readonly string[] Iso = { "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyyMMdd", "yyyyMMdd HH:mm:ss", "yyyy-MM-dd HH:mm" };

    public static string FormatDate(DateTime d) => d.ToString("yyyy-MM-dd HH:mm:ss", Inv);

    /// <summary>Reads a date as SQL Server does with DATEFORMAT dmy (style 101 reads month first).</summary>
    public static DateTime? ParseDate(object value, long style)
    {
        if (value is DateTime dt) return dt;
        if (value is not string s) return null;
        s = s.Trim();
        var formats = Iso.Concat(style == 101 ? MonthFirst : DayFirst).Concat(MonthFirst).ToArray();
        return DateTime.TryParseExact(s, formats, Inv, DateTimeStyles.AllowWhiteSpaces, out var d) ? d : null;
    }

    static bool Null(object v) => v == null || v is DBNull;
    static string Text(object v) => v switch { double d => d.ToString("0.############", Inv), IFormattable f => f.ToString(null, Inv), _ => v.ToString() };

    static bool Number(object v, out double d)
    {
        d = 0;
        if (v is long l) d = l;
        else if (v is double x) d = x;
        else return v is string s && double.TryParse(s.Trim(), NumberStyles.Float, Inv, out d);
        return true;
    }

    static object Whole(double d) => d == Math.Floor(d) && Math.Abs(d) < long.MaxValue ? (long)d : (object)d;

    public static void Register(SqliteConnection c)
    {
        c.CreateCollation("NOCASE", (x, y) => Inv.CompareInfo.Compare(x.TrimEnd(' '), y.TrimEnd(' '), CompareOptions.IgnoreCase));
        c.CreateFunction("like", (string pattern, object v) => Null(v) || pattern == null ? null : (object)Like(pattern, Text(v)), true);
        c.CreateFunction("tsql_getdate", () => FormatDate(DateTime.Now));
        c.CreateFunction("tsql_date", (object v) => ParseDate(v, 0) is DateTime d ? FormatDate(d) : v, true);
        c.CreateFunction("tsql_len", (object v) => Null(v) ? null : (object)(long)Text(v).TrimEnd(' ').Length, true);
        c.CreateFunction("tsql_left", (object v, long n) => Null(v) ? null : Text(v)[..(int)Math.Min(n, Text(v).Length)], true);
        c.CreateFunction("tsql_right", (object v, long n) => Null(v) ? null : Text(v)[(int)Math.Max(0, Text(v).Length - n)..], true);
        c.CreateFunction("tsql_charindex", (object[] a) => Null(a[0]) || Null(a[1]) ? null : (object)(long)(Text(a[1]).IndexOf(Text(a[0]), a.Length > 2 ? (int)Math.Max(0, (long)a[2] - 1) : 0, StringComparison.OrdinalIgnoreCase) + 1), true);
        c.CreateFunction("tsql_concat", (object[] a) => string.Concat(a.Where(v => !Null(v)).Select(Text)), true);
        c.CreateFunction("tsql_year", (object v) => ParseDate(v, 0)?.Year, true);
        c.CreateFunction("tsql_month", (object v) => ParseDate(v, 0)?.Month, true);
        c.CreateFunction("tsql_day", (object v) => ParseDate(v, 0)?.Day, true);
        c.CreateFunction("tsql_str", (object v) => Null(v) ? null : Text(v).PadLeft(10), true);
        c.CreateFunction("tsql_space", (long n) => new string(' ', (int)n), true);
        c.CreateFunction("tsql_replicate", (object v, long n) => Null(v) ? null : string.Concat(Enumerable.Repeat(Text(v), (int)n)), true);
        c.CreateFunction("tsql_dateadd", (string part, long n, object v) => ParseDate(v, 0) is DateTime d ? FormatDate(Add(part, n, d)) : null, true);
        c.CreateFunction("tsql_datediff", (string part, object a, object b) => ParseDate(a, 0) is DateTime x && ParseDate(b, 0) is DateTime y ? Diff(part, x, y) : (long?)null, true);
        c.CreateFunction("tsql_datepart", (string part, object v) => ParseDate(v, 0) is DateTime d ? Part(part, d) : (long?)null, true);
        c.CreateFunction("tsql_convert", (object[] a) => Convert((string)a[0], a[1], a.Length > 2 && !Null(a[2]) ? System.Convert.ToInt64(a[2]) : 0), true);
        c.CreateFunction("tsql_add", (object[] a) => Add(a), true);
    }

    /// <summary>LIKE as on SQL Server: case-insensitive, with % _ and [set] wildcards.</summary>
    static bool Like(string pattern, string value)
    {
        var regex = Regex.Replace(pattern, @"%|_|\[[^\]]+\]|[^%_\[]+|\[", m => m.Value switch
        {
            "%" => ".*",
            "_" => ".",
            _ when m.Value.Length > 2 && m.Value[0] == '[' => m.Value.Replace("\\", "\\\\"),
            _ => Regex.Escape(m.Value),
        });
        return Regex.IsMatch(value, "^" + regex + "$", RegexOptions.IgnoreCase | RegexOptions.Singleline | RegexOptions.CultureInvariant);
    }

    /// <summary>The + operator: joins strings, adds numbers; NULL when any operand is NULL.</summary>
    static object Add(object[] a)
    {
        if (a.Any(Null)) return null;
        if (a.All(v => v is string)) return string.Concat(a.Cast<string>());
        double sum = 0;
        foreach (var v in a)
        {
            if (!Number(v, out var d)) return string.Concat(a.Select(Text));
            sum += d;
        }
        return a.Any(v => v is double) ? sum : Whole(sum);
    }

    static DateTime Add(string part, long n, DateTime d) => part.ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => d.AddYears((int)n),
        "month" or "mm" or "m" => d.AddMonths((int)n),
        "hour" or "hh" => d.AddHours(n),
        "minute" or "mi" or "n" => d.AddMinutes(n),
        "second" or "ss" or "s" => d.AddSeconds(n),
        _ => d.AddDays(n),
    };

    static long Diff(string part, DateTime a, DateTime b) => part.ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => b.Year - a.Year,
        "month" or "mm" or "m" => (b.Year - a.Year) * 12 + b.Month - a.Month,
        "hour" or "hh" => (long)(b - a).TotalHours,
        "minute" or "mi" or "n" => (long)(b - a).TotalMinutes,
        "second" or "ss" or "s" => (long)(b - a).TotalSeconds,
        _ => (long)(b.Date - a.Date).TotalDays,
    };

    static long Part(string part, DateTime d) => part.ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => d.Year,
        "month" or "mm" or "m" => d.Month,
        "hour" or "hh" => d.Hour,
        "minute" or "mi" or "n" => d.Minute,
        "weekday" or "dw" => (int)d.DayOfWeek + 1,
        _ => d.Day,
    };

    static readonly Dictionary<long, string> Styles = new()
    {
        [103] = "dd/MM/yyyy", [3] = "dd/MM/yy", [101] = "MM/dd/yyyy", [104] = "dd.MM.yyyy", [105] = "dd-MM-yyyy",
        [108] = "HH:mm:ss", [112] = "yyyyMMdd", [120] = "yyyy-MM-dd HH:mm:ss", [121] = "yyyy-MM-dd HH:mm:ss.fff", [23] = "yyyy-MM-dd",
    };

    /// <summary>CONVERT(type, value, style) and CAST(value AS type).</summary>
    static object Convert(string type, object value, long style)
    {
        if (Null(value)) return null;
        var m = Regex.Match(type.ToLowerInvariant(), @"^\s*(\w+)\s*(?:\(\s*(\d+|max)?)?");
        string name = m.Groups[1].Value;
        int size = int.TryParse(m.Groups[2].Value, out var n) ? n : name.EndsWith("char") ? 30 : 0;
        switch (name)
        {
            case "varchar": case "nvarchar": case "char": case "nchar": case "text": case "ntext":
                string s = value is string str && Regex.IsMatch(str, @"^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d)?$") && ParseDate(str, 0) is DateTime d && Styles.TryGetValue(style, out var f)
                    ? d.ToString(f, Inv) : Text(value);
                if (size > 0 && s.Length > size) s = s[..size];
                return name.EndsWith("char") && !name.Contains("var") && size > 0 ? s.PadRight(size) : s;
            case "datetime": case "date": case "smalldatetime": case "datetime2":
                var date = ParseDate(value, style) ?? throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
                return FormatDate(name == "date" ? date.Date : date);
            case "int": case "bigint": case "smallint": case "tinyint":
                if (!Number(value, out var i)) throw new SqlError(245, $"Conversion failed when converting the varchar value '{Text(value)}' to data type int.");
                return (long)Math.Truncate(i);
            case "bit":
                return Number(value, out var b) ? (b != 0 ? 1L : 0L) : value is string t && t.Equals("true", StringComparison.OrdinalIgnoreCase) ? 1L : 0L;
            case "decimal": case "numeric": case "money": case "float": case "real":
                if (!Number(value, out var x)) throw new SqlError(8114, $"Error converting data type varchar to {name}.");
                return x;
            default:
                return value;
        }
    }
}
