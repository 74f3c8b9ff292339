// Stand-in for Microsoft SQL Server: the T-SQL built-in functions, the case-insensitive
// collation and LIKE, registered on each SQLite connection.
using System.Globalization;
using System.Security.Cryptography;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

/// <summary>
/// NOCASE compares ordinally, ignoring case after trimming trailing spaces. A SQL Server
/// case-insensitive collation compares linguistically instead, so accented and other non-ASCII text
/// can sort or match differently here.
/// </summary>
public static class Functions
{
    static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

    public static void Register(SqliteConnection c)
    {
        c.CreateCollation("NOCASE", (a, b) => string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), StringComparison.OrdinalIgnoreCase));
        void F(string name, Func<object[], object> f, bool det = true) => c.CreateFunction<object>(name, a => f(a) ?? DBNull.Value, det);
        F("like", a => Null(a[0], a[1]) ? null : Like((string)Str(a[0]), Str(a[1]), a.Length > 2 ? Str(a[2]) : null) ? 1L : 0L);
        F("tsql_add", a => Add(a[0], a[1]));
        // Errors from these functions carry SQLite error code 1 with SQL Server's message text.
        // SQL Server raises its own error numbers, for example 8134 for divide by zero.
        F("tsql_div", a => Null(a[0], a[1]) ? null : Num(a[1]) == 0 ? throw new SqliteException("Divide by zero error encountered.", 1)
            : Num(a[2]) == 1 && a[0] is long x && a[1] is long y ? x / y : Num(a[0]) / Num(a[1]));
        F("tsql_convert", a => ConvertTo((string)a[0], a[1], a[2] is DBNull ? -1 : Convert.ToInt32(a[2]), (string)a[3]));
        F("tsql_getdate", a => Tds.DateText(DateTime.Now), false);
        F("tsql_getutcdate", a => Tds.DateText(DateTime.UtcNow), false);
        F("tsql_newid", a => Guid.NewGuid().ToString().ToUpperInvariant(), false);
        F("tsql_objname", a => a[0] is string s ? s.Split('.').Last().Trim('[', ']', '"') : null);
        // SQL Server's OBJECT_ID looks the name up in the catalog and gives NULL when no such
        // object exists. This stub hashes the whole lowercased string instead, so every non-null
        // name gets a number whether or not the object exists.
        F("tsql_objid", a => a[0] is string s ? (long)(uint)s.ToLowerInvariant().Aggregate(17, (h, ch) => h * 31 + ch) % 2000000000 + 1 : null);
        F("tsql_dateadd", a => Null(a[1], a[2]) ? null : Tds.DateText(DateAdd((string)a[0], Convert.ToInt32(Num(a[1])), Date(a[2]))));
        F("tsql_datediff", a => Null(a[1], a[2]) ? null : DateDiff((string)a[0], Date(a[1]), Date(a[2])));
        F("tsql_datepart", a => Null(a[1]) ? null : DatePart((string)a[0], Date(a[1])));
        F("tsql_len", a => Null(a[0]) ? null : (long)Str(a[0]).TrimEnd(' ').Length);
        F("tsql_charindex", a => Null(a[0], a[1]) ? null :
            (long)Str(a[1]).IndexOf(Str(a[0]), Math.Max(0, a.Length > 2 ? (int)Num(a[2]) - 1 : 0), StringComparison.OrdinalIgnoreCase) + 1);
        F("tsql_substring", a => Null(a[0], a[1], a[2]) ? null : Substring(Str(a[0]), (int)Num(a[1]), (int)Num(a[2])));
        F("tsql_left", a => Null(a[0], a[1]) ? null : Substring(Str(a[0]), 1, (int)Num(a[1])));
        F("tsql_right", a => Null(a[0], a[1]) ? null : Str(a[0]) is var s && (int)Num(a[1]) < s.Length ? s[^(int)Num(a[1])..] : Str(a[0]));
        F("tsql_replace", a => Null(a[0], a[1], a[2]) ? null : Str(a[0]).Replace(Str(a[1]), Str(a[2]), StringComparison.OrdinalIgnoreCase));
        F("tsql_stuff", a =>
        {
            if (Null(a[0], a[1], a[2])) return null;
            string s = Str(a[0]); int start = (int)Num(a[1]), len = (int)Num(a[2]);
            if (start < 1 || start > s.Length || len < 0) return null;
            return s[..(start - 1)] + Str(a[3]) + s[Math.Min(s.Length, start - 1 + len)..];
        });
        F("tsql_upper", a => Null(a[0]) ? null : Str(a[0]).ToUpperInvariant());
        F("tsql_lower", a => Null(a[0]) ? null : Str(a[0]).ToLowerInvariant());
        F("tsql_reverse", a => Null(a[0]) ? null : new string(Str(a[0]).Reverse().ToArray()));
        F("tsql_round", a =>
        {
            if (Null(a[0], a[1])) return null;
            int d = (int)Num(a[1]); double v = Num(a[0]), f = Math.Pow(10, d);
            double r = a.Length > 2 && Num(a[2]) != 0 ? Math.Truncate(v * f) / f : Math.Round(v * f, MidpointRounding.AwayFromZero) / f;
            return a[0] is long ? (long)r : r;
        });
        F("tsql_floor", a => Null(a[0]) ? null : a[0] is long ? a[0] : Math.Floor(Num(a[0])));
        F("tsql_ceiling", a => Null(a[0]) ? null : a[0] is long ? a[0] : Math.Ceiling(Num(a[0])));
        F("tsql_space", a => Null(a[0]) ? null : new string(' ', Math.Max(0, (int)Num(a[0]))));
        F("tsql_replicate", a => Null(a[0], a[1]) ? null : string.Concat(Enumerable.Repeat(Str(a[0]), Math.Max(0, (int)Num(a[1])))));
        F("tsql_isnumeric", a => a[0] is long or double || a[0] is string s && double.TryParse(s, NumberStyles.Any, Inv, out _) ? 1L : 0L);
        // When the rounded number is longer than the requested width, SQL Server's STR returns a
        // string of asterisks of that width. PadLeft never shortens, so this stub returns the
        // full, longer text instead.
        F("tsql_str", a => Null(a[0]) ? null : Math.Round(Num(a[0]), a.Length > 2 ? (int)Num(a[2]) : 0).ToString("F" + (a.Length > 2 ? (int)Num(a[2]) : 0), Inv).PadLeft(a.Length > 1 ? (int)Num(a[1]) : 10));
        F("tsql_format", a =>
        {
            if (Null(a[0], a[1])) return null;
            var culture = a.Length > 2 && a[2] is string cn ? CultureInfo.GetCultureInfo(cn) : CultureInfo.CurrentCulture;
            string fmt = Str(a[1]);
            if (a[0] is string s && IsDateText(s) && Tds.TryDate(s, out var d)) return d.ToString(fmt, culture);
            return a[0] is long l ? l.ToString(fmt, culture) : Num(a[0]).ToString(fmt, culture);
        });
        F("tsql_hashbytes", a =>
        {
            if (Null(a[1])) return null;
            // Every string is hashed as UTF-16 here. SQL Server hashes varchar input in its code
            // page bytes and only nvarchar as UTF-16, so hashes of varchar text differ from SQL
            // Server's.
            byte[] data = a[1] is byte[] b ? b : Encoding.Unicode.GetBytes(Str(a[1]));
            return Str(a[0]).ToUpperInvariant() switch
            {
                "SHA1" => SHA1.HashData(data), "SHA2_256" => SHA256.HashData(data), "SHA2_512" => SHA512.HashData(data), "MD5" => MD5.HashData(data),
                _ => throw new SqliteException("Unsupported HASHBYTES algorithm", 1),
            };
        });
        F("tsql_binary_checksum", a => Checksum(a, false));
        F("tsql_checksum", a => Checksum(a, true));
        F("tsql_hex", a => Null(a[0]) ? null : "0x" + Convert.ToHexString(a[0] as byte[] ?? Tds.Ansi.GetBytes(Str(a[0]))).ToLowerInvariant());
        F("tsql_xml", a => Null(a[0]) ? null : Str(a[0]).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;"));
    }

    static long Checksum(object[] a, bool ignoreCase) => a.Aggregate(0, (h, v) =>
        (v is DBNull ? "" : ignoreCase ? Str(v).ToUpperInvariant() : Str(v)).Aggregate(h * 31 + 7, (x, ch) => x * 16777619 ^ ch));

    static bool Null(params object[] a) => a.Any(x => x == null || x is DBNull);
    static string Str(object v) => v switch
    {
        string s => s,
        double d => d.ToString("0.###############", Inv),
        byte[] b => Tds.Ansi.GetString(b),
        _ => Convert.ToString(v, Inv),
    };
    static double Num(object v) => v is string s ? double.Parse(s.Trim(), NumberStyles.Float, Inv) : Convert.ToDouble(v, Inv);

    static bool IsDateText(string s) => s.Length == 23 && s[4] == '-' && s[7] == '-' && s[10] == ' ' && s[13] == ':' && s[19] == '.';

    static DateTime Date(object v) => Tds.TryDate(v, out var d) ? d : throw new SqliteException($"Conversion failed when converting date and/or time from character string '{v}'.", 1);

    // "+" when the operand types were not known: text + text joins, otherwise it adds.
    public static object Add(object a, object b)
    {
        if (Null(a, b)) return null;
        if (a is string sa && b is string sb) return sa + sb;
        if (a is string da && IsDateText(da) && b is long or double) return Tds.DateText(Date(da).AddDays(Num(b)));
        if (a is string ea && ea.Trim().Length == 0) a = 0L;   // '' and blanks add as 0, as SQL Server converts them to int
        if (b is string eb && eb.Trim().Length == 0) b = 0L;
        if (a is long la && b is long lb) return la + lb;
        try { return Num(a) + Num(b); }
        catch (FormatException) { throw new SqliteException($"Conversion failed when converting the varchar value '{(a is string ? a : b)}' to data type int.", 1); }
    }

    static string Substring(string s, int start, int len)
    {
        if (len < 0) throw new SqliteException("Invalid length parameter passed to the substring function.", 1);
        int from = Math.Max(start, 1), to = Math.Min(s.Length + 1, start + len);
        return to <= from ? "" : s.Substring(from - 1, to - from);
    }

    static readonly Dictionary<string, Regex> LikeCache = new();
    static bool Like(string pattern, string value, string escape)
    {
        Regex re;
        lock (LikeCache)
            if (!LikeCache.TryGetValue(pattern + "\0" + escape, out re))
            {
                var sb = new StringBuilder("^");
                for (int i = 0; i < pattern.Length; i++)
                {
                    char ch = pattern[i];
                    if (escape != null && escape.Length > 0 && ch == escape[0] && i + 1 < pattern.Length) { sb.Append(Regex.Escape(pattern[++i].ToString())); continue; }
                    switch (ch)
                    {
                        case '%': sb.Append(".*"); break;
                        case '_': sb.Append('.'); break;
                        case '[':
                        {
                            int end = pattern.IndexOf(']', i + 1);
                            if (end < 0) { sb.Append("\\["); break; }
                            string set = pattern.Substring(i + 1, end - i - 1);
                            sb.Append('[').Append(set.StartsWith('^') ? "^" + set[1..].Replace("\\", "\\\\") : set.Replace("\\", "\\\\")).Append(']');
                            i = end;
                            break;
                        }
                        default: sb.Append(Regex.Escape(ch.ToString())); break;
                    }
                }
                sb.Append(@"\s*$");
                LikeCache[pattern + "\0" + escape] = re = new Regex(sb.ToString(), RegexOptions.IgnoreCase | RegexOptions.Singleline | RegexOptions.CultureInvariant);
            }
        return re.IsMatch(value);
    }

    static DateTime DateAdd(string part, int n, DateTime d) => part switch
    {
        "year" or "yy" or "yyyy" => d.AddYears(n),
        "quarter" or "qq" or "q" => d.AddMonths(3 * n),
        "month" or "mm" or "m" => d.AddMonths(n),
        "day" or "dd" or "d" or "dayofyear" or "dy" or "y" or "weekday" or "dw" => d.AddDays(n),
        "week" or "wk" or "ww" => d.AddDays(7 * n),
        "hour" or "hh" => d.AddHours(n),
        "minute" or "mi" or "n" => d.AddMinutes(n),
        "second" or "ss" or "s" => d.AddSeconds(n),
        "millisecond" or "ms" => d.AddMilliseconds(n),
        _ => throw new SqliteException($"'{part}' is not a recognized dateadd option.", 1),
    };

    static long DateDiff(string part, DateTime a, DateTime b) => part switch
    {
        "year" or "yy" or "yyyy" => b.Year - a.Year,
        "quarter" or "qq" or "q" => (b.Year - a.Year) * 4 + (b.Month - 1) / 3 - (a.Month - 1) / 3,
        "month" or "mm" or "m" => (b.Year - a.Year) * 12 + b.Month - a.Month,
        "day" or "dd" or "d" or "dayofyear" or "dy" or "y" => (b.Date - a.Date).Days,
        "week" or "wk" or "ww" => (b.Date.AddDays(-(int)b.DayOfWeek) - a.Date.AddDays(-(int)a.DayOfWeek)).Days / 7,
        "hour" or "hh" => (long)(Trunc(b, TimeSpan.TicksPerHour) - Trunc(a, TimeSpan.TicksPerHour)) / TimeSpan.TicksPerHour,
        "minute" or "mi" or "n" => (long)(Trunc(b, TimeSpan.TicksPerMinute) - Trunc(a, TimeSpan.TicksPerMinute)) / TimeSpan.TicksPerMinute,
        "second" or "ss" or "s" => (long)(Trunc(b, TimeSpan.TicksPerSecond) - Trunc(a, TimeSpan.TicksPerSecond)) / TimeSpan.TicksPerSecond,
        "millisecond" or "ms" => (long)(b - a).TotalMilliseconds,
        _ => throw new SqliteException($"'{part}' is not a recognized datediff option.", 1),
    };

    static long Trunc(DateTime d, long unit) => d.Ticks - d.Ticks % unit;

    static long DatePart(string part, DateTime d) => part switch
    {
        "year" or "yy" or "yyyy" => d.Year,
        "quarter" or "qq" or "q" => (d.Month - 1) / 3 + 1,
        "month" or "mm" or "m" => d.Month,
        "dayofyear" or "dy" or "y" => d.DayOfYear,
        "day" or "dd" or "d" => d.Day,
        "week" or "wk" or "ww" => (d.DayOfYear + (int)new DateTime(d.Year, 1, 1).DayOfWeek - 1) / 7 + 1,
        "weekday" or "dw" => (int)d.DayOfWeek + 1,
        "hour" or "hh" => d.Hour,
        "minute" or "mi" or "n" => d.Minute,
        "second" or "ss" or "s" => d.Second,
        "millisecond" or "ms" => d.Millisecond,
        _ => throw new SqliteException($"'{part}' is not a recognized datepart option.", 1),
    };

    static readonly Dictionary<int, string[]> Styles = new()
    {
        [101] = new[] { "MM/dd/yyyy" }, [102] = new[] { "yyyy.MM.dd" }, [103] = new[] { "dd/MM/yyyy", "d/M/yyyy" }, [104] = new[] { "dd.MM.yyyy" },
        [105] = new[] { "dd-MM-yyyy", "d-M-yyyy" }, [106] = new[] { "dd MMM yyyy" }, [108] = new[] { "HH:mm:ss" }, [110] = new[] { "MM-dd-yyyy" },
        [111] = new[] { "yyyy/MM/dd" }, [112] = new[] { "yyyyMMdd" }, [120] = new[] { "yyyy-MM-dd HH:mm:ss" }, [121] = new[] { "yyyy-MM-dd HH:mm:ss.fff" },
        [23] = new[] { "yyyy-MM-dd" }, [126] = new[] { "yyyy-MM-ddTHH:mm:ss.fff" }, [3] = new[] { "dd/MM/yy" }, [5] = new[] { "dd-MM-yy" },
        [1] = new[] { "MM/dd/yy" }, [2] = new[] { "yy.MM.dd" }, [4] = new[] { "dd.MM.yy" }, [12] = new[] { "yyMMdd" },
    };

    // CAST and CONVERT: the target type, the value, the style (-1: none) and the source type.
    static object ConvertTo(string target, object v, int style, string source)
    {
        if (v == null || v is DBNull) return null;
        var t = SqlType.Parse(target);
        var src = SqlType.Parse(source);
        try
        {
            if (t.IsDate)
            {
                DateTime d = default;
                if (v is string s)
                {
                    s = s.Trim();
                    bool ok = IsDateText(s) && Tds.TryDate(s, out d);
                    if (!ok && Styles.TryGetValue(style, out var fmts))
                        ok = DateTime.TryParseExact(s, fmts.SelectMany(f => new[] { f, f + " HH:mm:ss", f + " HH:mm", f + " HH:mm:ss.fff" }).ToArray(), Inv, DateTimeStyles.None, out d);
                    if (!ok) ok = Tds.TryDate(s, out d);
                    if (!ok) throw new SqliteException($"Conversion failed when converting date and/or time from character string '{s}'.", 1);
                }
                else d = Date(v);
                if (t.Name == "date") d = d.Date;
                if (t.Name == "smalldatetime") d = d.Date.AddMinutes(Math.Round(d.TimeOfDay.TotalMinutes, MidpointRounding.AwayFromZero));
                return Tds.DateText(d);
            }
            if (t.IsString)
            {
                string s;
                // Without a listed style, a date is formatted as "MMM d yyyy h:mmtt". SQL Server's
                // default style pads a one-digit day with a space, giving "Jan  1 2000 12:00AM",
                // where this gives "Jan 1 2000 12:00AM".
                if ((src?.IsDate == true || style >= 0 && v is string ds && IsDateText(ds)) && Tds.TryDate(v, out var d))
                    s = Styles.TryGetValue(style, out var fmts) ? d.ToString(fmts[0], Inv) : d.ToString("MMM d yyyy h:mmtt", Inv);
                else if (src?.Name == "bit") s = Num(v) != 0 ? "1" : "0";
                else if (src?.Name is "decimal" or "numeric" && !(v is string)) s = Math.Round((decimal)Num(v), src.Scale, MidpointRounding.AwayFromZero).ToString("F" + src.Scale, Inv);
                else if (src?.Name is "money" or "smallmoney" && !(v is string)) s = Num(v).ToString("F2", Inv);
                else if (src?.IsInteger == true && v is double f) s = ((long)f).ToString(Inv);
                else s = Str(v);
                int max = t.Length < 0 ? int.MaxValue : t.Length;
                if (s.Length > max) s = s[..max];
                if (t.Name is "char" or "nchar" && s.Length < max) s = s.PadRight(max);
                return s;
            }
            if (t.Name == "bit") return v is string bs ? (bs.Trim().ToLowerInvariant() switch { "true" => 1L, "false" => 0L, _ => Num(bs) != 0 ? 1L : 0L }) : Num(v) != 0 ? 1L : 0L;
            if (t.IsInteger)
            {
                if (v is string si)
                {
                    si = si.Trim();
                    if (si.Length == 0) return 0L;
                    if (!long.TryParse(si, NumberStyles.AllowLeadingSign, Inv, out var l))
                        throw new SqliteException($"Conversion failed when converting the varchar value '{si}' to data type {t.Name}.", 1);
                    return l;
                }
                return v is long ? v : (long)Math.Truncate(Num(v));
            }
            if (t.Name is "decimal" or "numeric" or "money" or "smallmoney")
            {
                int scale = t.Name is "money" or "smallmoney" ? 4 : t.Scale;
                // decimal, numeric and money values are rounded and held as double, or as long
                // when the scale is 0. SQL Server keeps them as exact decimals, so values with
                // more than about 15 significant digits lose precision here.
                double r = Math.Round(Num(v), scale, MidpointRounding.AwayFromZero);
                return scale == 0 ? (long)r : r;
            }
            if (t.Name is "float" or "real") return Num(v);
            if (t.Name == "uniqueidentifier") return Guid.Parse(Str(v)).ToString().ToUpperInvariant();
            if (t.IsBinary) return v is byte[] ? v : Tds.Ansi.GetBytes(Str(v));
        }
        catch (FormatException)
        {
            throw new SqliteException($"Conversion failed when converting the value '{v}' to data type {t.Name}.", 1);
        }
        return v;
    }
}
