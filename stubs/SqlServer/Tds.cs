// Stand-in for Microsoft SQL Server: TDS token writing, request reading and the SQL Server
// types that result columns and parameters carry.
using System.Globalization;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

public static class Tds
{
    // SQL_Latin1_General_CP1_CI_AS
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    public static readonly Encoding Ansi;
    static Tds()
    {
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
        Ansi = Encoding.GetEncoding(1252);
    }
    public static readonly DateTime Epoch1900 = new(1900, 1, 1);
    public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";

    static readonly string[] DateFormats =
    {
        DateFormat, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss",
        "dd-MM-yyyy", "dd-MM-yyyy HH:mm:ss", "dd-MM-yyyy HH:mm", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "dd.MM.yyyy", "yyyyMMdd",
        "yyyy/MM/dd", "yyyy.MM.dd", "d-M-yyyy", "d/M/yyyy", "dd-MM-yy", "dd/MM/yy", "yyyy-MM-dd HH:mm:ss.fffffff",
    };

    public static bool TryDate(object v, out DateTime d)
    {
        d = default;
        switch (v)
        {
            case DateTime dt: d = dt; return true;
            case string s:
                s = s.Trim();
                // Slash and dash dates are read day first, so '01/02/2020' gives 1 February here,
                // while SQL Server under us_english (dateformat mdy) reads it as 2 January.
                return DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)
                    || DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, out d);
            case long l: d = Epoch1900.AddDays(l); return true;
            case double f: d = Epoch1900.AddDays(f); return true;
        }
        return false;
    }

    public static string DateText(DateTime d) => d.ToString(DateFormat, CultureInfo.InvariantCulture);

    // A value as SQLite stores it: integers, doubles, text, blobs; dates in DateFormat.
    public static object ToStore(object v) => v switch
    {
        null or DBNull => DBNull.Value,
        bool b => b ? 1L : 0L,
        byte or short or int or long or sbyte or ushort or uint => Convert.ToInt64(v),
        decimal m => decimal.Truncate(m) == m && Math.Abs(m) < long.MaxValue ? (object)(long)m : (double)m,
        float f => (double)f,
        DateTime d => DateText(d),
        Guid g => g.ToString().ToUpperInvariant(),
        _ => v,
    };
}

public sealed class SqlType
{
    public string Name = "int";
    public int Length;      // chars or bytes; -1 = max
    public byte Precision, Scale;

    public static SqlType Of(string name, int length = 0, byte prec = 0, byte scale = 0) => new() { Name = name, Length = length, Precision = prec, Scale = scale };
    public static readonly SqlType Int = Of("int"), BigInt = Of("bigint"), Float = Of("float"), Bit = Of("bit"), DateTime = Of("datetime");
    public static SqlType VarChar(int n) => Of("varchar", n);
    public static SqlType NVarChar(int n) => Of("nvarchar", n);

    public bool IsString => Name is "char" or "varchar" or "nchar" or "nvarchar" or "text" or "ntext";
    public bool IsUnicode => Name is "nchar" or "nvarchar" or "ntext";
    public bool IsDate => Name is "datetime" or "smalldatetime" or "date" or "datetime2";
    public bool IsInteger => Name is "int" or "bigint" or "smallint" or "tinyint" or "bit";
    public bool IsNumeric => IsInteger || Name is "decimal" or "numeric" or "money" or "smallmoney" or "float" or "real";
    public bool IsBinary => Name is "binary" or "varbinary" or "image";

    // Parses "varchar(50)", "decimal(18, 3)", "nvarchar(max)", "int".
    public static SqlType Parse(string text)
    {
        if (string.IsNullOrWhiteSpace(text)) return null;
        text = text.Trim().ToLowerInvariant().Replace("[", "").Replace("]", "");
        int p = text.IndexOf('(');
        string name = (p < 0 ? text : text[..p]).Trim();
        var t = new SqlType { Name = name };
        if (p >= 0)
        {
            var parts = text[(p + 1)..].TrimEnd(')').Split(',');
            if (parts[0].Trim() == "max") t.Length = -1;
            else if (name is "decimal" or "numeric")
            {
                t.Precision = byte.Parse(parts[0]);
                t.Scale = parts.Length > 1 ? byte.Parse(parts[1]) : (byte)0;
            }
            else if (int.TryParse(parts[0], out int n)) t.Length = n;
        }
        switch (name)
        {
            case "integer": t.Name = "int"; break;
            case "decimal" or "numeric" when p < 0: t.Precision = 18; break;
            // A missing length always becomes 30 here; SQL Server uses 30 only in CAST and
            // CONVERT, and uses 1 in declarations and column definitions.
            case "char" or "varchar" or "nchar" or "nvarchar" or "binary" or "varbinary" when p < 0: t.Length = 30; break;
            case "sysname": t.Name = "nvarchar"; t.Length = 128; break;
            case "double": case "double precision": t.Name = "float"; break;
        }
        // Types outside Known, such as time, datetimeoffset, xml or sql_variant, make Parse return
        // null, though SQL Server has all of them.
        return Known.Contains(t.Name) ? t : null;
    }

    static readonly HashSet<string> Known = new()
    {
        "int", "bigint", "smallint", "tinyint", "bit", "decimal", "numeric", "money", "smallmoney", "float", "real", "char", "varchar",
        "nchar", "nvarchar", "text", "ntext", "datetime", "smalldatetime", "date", "datetime2", "image", "varbinary", "binary", "uniqueidentifier",
    };

    public override string ToString() => Name switch
    {
        "decimal" or "numeric" => $"{Name}({Precision},{Scale})",
        "char" or "varchar" or "nchar" or "nvarchar" or "binary" or "varbinary" => $"{Name}({(Length < 0 ? "max" : Length.ToString())})",
        _ => Name,
    };

    // The .NET value of a stored SQLite value for a column of this type.
    public object FromStore(object v)
    {
        if (v == null || v is DBNull) return DBNull.Value;
        try
        {
            switch (Name)
            {
                // Any string other than '1' or 'true' (case and spaces aside) becomes false here,
                // whereas SQL Server raises a conversion error for text other than 0, 1, TRUE or
                // FALSE.
                case "bit": return v is string s0 ? (s0.Trim().ToLowerInvariant() is "1" or "true") : Convert.ToDouble(v, CultureInfo.InvariantCulture) != 0;
                case "tinyint": case "smallint": case "int": case "bigint":
                    if (v is string blank && blank.Trim().Length == 0) return 0L;   // '' and blanks are 0, as SQL Server converts them
                    // A string such as '1.5' is parsed as a decimal and then rounded to the
                    // nearest integer, ties to even, so '2.5' gives 2; SQL Server instead fails to
                    // convert such text to an integer type. A double is truncated instead, so 2.9
                    // gives 2.
                    return v is double dd ? (long)Math.Truncate(dd) : Convert.ToInt64(v is string s1 ? decimal.Parse(s1, CultureInfo.InvariantCulture) : v, CultureInfo.InvariantCulture);
                case "decimal": case "numeric": case "money": case "smallmoney":
                    var m = v is string s2 ? decimal.Parse(s2, NumberStyles.Float, CultureInfo.InvariantCulture) : Convert.ToDecimal(v, CultureInfo.InvariantCulture);
                    return Math.Round(m, Name is "money" or "smallmoney" ? 4 : Scale, MidpointRounding.AwayFromZero);
                case "float": case "real": return v is string s3 ? double.Parse(s3, CultureInfo.InvariantCulture) : Convert.ToDouble(v, CultureInfo.InvariantCulture);
                case "datetime": case "smalldatetime": case "date": case "datetime2":
                    if (!Tds.TryDate(v, out var d)) throw new SqlError($"Conversion failed when converting date and/or time from character string '{v}'.", 241);
                    return Name == "date" ? d.Date : Name == "smalldatetime" ? d.Date.AddMinutes(Math.Round(d.TimeOfDay.TotalMinutes, MidpointRounding.AwayFromZero)) : d;
                case "uniqueidentifier": return v is byte[] g ? new Guid(g) : Guid.Parse(v.ToString());
                case "image": case "varbinary": case "binary": return v is byte[] b ? b : Tds.Ansi.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture));
                default:
                    // A double becomes plain text with up to 15 decimals, while SQL Server's
                    // default float-to-string style keeps at most six significant digits and may
                    // switch to scientific notation.
                    string s = v switch
                    {
                        byte[] bytes => Tds.Ansi.GetString(bytes),
                        double f => f.ToString("0.###############", CultureInfo.InvariantCulture),
                        _ => Convert.ToString(v, CultureInfo.InvariantCulture),
                    };
                    if (Name is "char" or "nchar" && Length > 0 && s.Length < Length) s = s.PadRight(Length);
                    return s;
            }
        }
        catch (FormatException)
        {
            throw new SqlError($"Conversion failed when converting the value '{v}' to data type {Name}.", 245);
        }
    }
}

public sealed class Var
{
    public string Name;
    public SqlType Type;
    public object Value;
    public bool Output;
}

public sealed class TdsReader
{
    readonly byte[] _d;
    int _p;
    public TdsReader(byte[] d, int p) { _d = d; _p = p; }
    public bool End => _p >= _d.Length;
    public byte Peek() => _d[_p];
    public byte Byte() => _d[_p++];
    public int UShort() { int v = BitConverter.ToUInt16(_d, _p); _p += 2; return v; }
    public int Int() { int v = BitConverter.ToInt32(_d, _p); _p += 4; return v; }
    public byte[] Bytes(int n) { var b = _d.AsSpan(_p, n).ToArray(); _p += n; return b; }
    public string Chars(int n) { var s = Encoding.Unicode.GetString(_d, _p, n * 2); _p += n * 2; return s; }

    public sealed class TypeDesc
    {
        public byte Tds; public int MaxLen; public byte Prec, Scale;
        public SqlType ToSqlType() => Tds switch
        {
            0x26 or 0x30 or 0x34 or 0x38 or 0x7F => MaxLen switch { 1 => SqlType.Of("tinyint"), 2 => SqlType.Of("smallint"), 8 => SqlType.BigInt, _ => SqlType.Int },
            0x68 or 0x32 => SqlType.Bit,
            0x6D or 0x3E or 0x3B => MaxLen == 4 ? SqlType.Of("real") : SqlType.Float,
            0x6E or 0x3C or 0x7A => SqlType.Of(MaxLen == 4 ? "smallmoney" : "money"),
            0x6F or 0x3D or 0x3A => SqlType.Of(MaxLen == 4 ? "smalldatetime" : "datetime"),
            0x28 => SqlType.Of("date"),
            0x2A or 0x2B or 0x29 => SqlType.Of("datetime2"),
            0x6A or 0x6C or 0x37 or 0x3F => SqlType.Of("decimal", 0, Prec, Scale),
            0x24 => SqlType.Of("uniqueidentifier"),
            0xA7 or 0x27 => SqlType.VarChar(MaxLen == 0xFFFF ? -1 : MaxLen),
            0xAF or 0x2F => SqlType.Of("char", MaxLen),
            0xE7 => SqlType.NVarChar(MaxLen == 0xFFFF ? -1 : MaxLen / 2),
            0xEF => SqlType.Of("nchar", MaxLen / 2),
            0xA5 or 0x25 => SqlType.Of("varbinary", MaxLen == 0xFFFF ? -1 : MaxLen),
            0xAD or 0x2D => SqlType.Of("binary", MaxLen),
            0x23 => SqlType.Of("text"), 0x63 => SqlType.Of("ntext"), 0x22 => SqlType.Of("image"),
            _ => SqlType.NVarChar(-1),
        };
    }

    public TypeDesc ReadType()
    {
        var t = new TypeDesc { Tds = Byte() };
        switch (t.Tds)
        {
            case 0x30: t.MaxLen = 1; break;
            case 0x32: t.MaxLen = 1; break;
            case 0x34: t.MaxLen = 2; break;
            case 0x38: case 0x3B: case 0x3A: case 0x7A: t.MaxLen = 4; break;
            case 0x7F: case 0x3E: case 0x3D: case 0x3C: t.MaxLen = 8; break;
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24: t.MaxLen = Byte(); break;
            case 0x6A: case 0x6C: t.MaxLen = Byte(); t.Prec = Byte(); t.Scale = Byte(); break;
            case 0x28: break;
            case 0x29: case 0x2A: case 0x2B: t.Scale = Byte(); break;
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: t.MaxLen = UShort(); Bytes(5); break;
            case 0xA5: case 0xAD: t.MaxLen = UShort(); break;
            case 0x23: case 0x63: t.MaxLen = Int(); Bytes(5); break;
            case 0x22: t.MaxLen = Int(); break;
            // Parameter types not listed here, such as xml (0xF1) or table-valued parameters
            // (0xF3), raise an error, while SQL Server accepts them.
            default: throw new SqlError($"unsupported parameter type 0x{t.Tds:X2}");
        }
        return t;
    }

    byte[] Plp()
    {
        ulong total = BitConverter.ToUInt64(_d, _p); _p += 8;
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        while (true)
        {
            int n = Int();
            if (n == 0) break;
            ms.Write(_d, _p, n); _p += n;
        }
        return ms.ToArray();
    }

    public object Value(TypeDesc t)
    {
        byte[] raw;
        switch (t.Tds)
        {
            case 0x30: case 0x32: case 0x34: case 0x38: case 0x7F: case 0x3B: case 0x3E: case 0x3A: case 0x3D: case 0x3C: case 0x7A:
                raw = Bytes(t.MaxLen); break;
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                if (t.MaxLen == 0xFFFF) raw = Plp();
                else { int n = UShort(); raw = n == 0xFFFF ? null : Bytes(n); }
                break;
            case 0x23: case 0x63: case 0x22:
            {
                int n = Int();
                raw = n < 0 ? null : Bytes(n);
                break;
            }
            default:
            {
                int n = Byte();
                raw = n == 0 ? null : Bytes(n);
                break;
            }
        }
        if (raw == null) return DBNull.Value;
        switch (t.Tds)
        {
            case 0x26: case 0x30: case 0x34: case 0x38: case 0x7F:
                return raw.Length switch { 1 => raw[0], 2 => BitConverter.ToInt16(raw), 4 => BitConverter.ToInt32(raw), _ => BitConverter.ToInt64(raw) };
            case 0x68: case 0x32: return raw[0] != 0;
            case 0x6D: case 0x3B: case 0x3E: return raw.Length == 4 ? BitConverter.ToSingle(raw) : BitConverter.ToDouble(raw);
            case 0x6E: case 0x3C: case 0x7A:
                return raw.Length == 4 ? BitConverter.ToInt32(raw) / 10000m : (((long)BitConverter.ToInt32(raw, 0) << 32) | BitConverter.ToUInt32(raw, 4)) / 10000m;
            case 0x6F: case 0x3D: case 0x3A:
                return raw.Length == 4
                    ? Tds.Epoch1900.AddDays(BitConverter.ToUInt16(raw)).AddMinutes(BitConverter.ToUInt16(raw, 2))
                    : Tds.Epoch1900.AddDays(BitConverter.ToInt32(raw)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(raw, 4) / 0.3));
            case 0x6A: case 0x6C:
            {
                var mag = new BigInteger(raw.AsSpan(1), isUnsigned: true);
                decimal m = (decimal)mag / (decimal)BigInteger.Pow(10, t.Scale);
                return raw[0] == 1 ? m : -m;
            }
            case 0x24: return new Guid(raw);
            case 0x28: return DateTime.MinValue.AddDays(raw[0] | raw[1] << 8 | raw[2] << 16);
            case 0x2A:
            {
                int tl = raw.Length - 3;
                var ticks = new BigInteger(raw.AsSpan(0, tl), isUnsigned: true) * BigInteger.Pow(10, 7 - t.Scale);
                int days = raw[tl] | raw[tl + 1] << 8 | raw[tl + 2] << 16;
                return DateTime.MinValue.AddDays(days).AddTicks((long)ticks);
            }
            case 0xA7: case 0xAF: case 0x23: return Tds.Ansi.GetString(raw);
            case 0xE7: case 0xEF: case 0x63: return Encoding.Unicode.GetString(raw);
            case 0xA5: case 0xAD: case 0x22: return raw;
        }
        throw new SqlError($"unsupported parameter type 0x{t.Tds:X2}");
    }
}

public sealed class TdsWriter
{
    MemoryStream _ms = new();
    public byte[] TakeBytes() { var b = _ms.ToArray(); _ms = new MemoryStream(); return b; }
    public void Raw(byte[] b) => _ms.Write(b);
    void B(byte v) => _ms.WriteByte(v);
    void U16(int v) { B((byte)v); B((byte)(v >> 8)); }
    void I32(int v) => _ms.Write(BitConverter.GetBytes(v));
    void I64(long v) => _ms.Write(BitConverter.GetBytes(v));
    void BVarChar(string s) { B((byte)s.Length); _ms.Write(Encoding.Unicode.GetBytes(s)); }
    void UsVarChar(string s) { U16(s.Length); _ms.Write(Encoding.Unicode.GetBytes(s)); }

    // A token with a 2-byte length that covers what the action writes.
    void Sized(byte token, Action body)
    {
        B(token);
        long at = _ms.Position; U16(0);
        body();
        long end = _ms.Position;
        _ms.Position = at; U16((int)(end - at - 2)); _ms.Position = end;
    }

    public void Done(byte token, ushort status, ushort curCmd, long count)
    {
        B(token); U16(status); U16(curCmd); I64(count);
    }

    public void Error(int number, byte cls, string message, bool info = false) => Sized((byte)(info ? 0xAB : 0xAA), () =>
    {
        // The server name is fixed, the procedure name empty and the line number always 1, where
        // SQL Server reports the actual line in the batch or procedure.
        I32(number); B(1); B(cls); UsVarChar(message.Length > 4000 ? message[..4000] : message); BVarChar("SQLSTANDIN"); BVarChar(""); I32(1);
    });

    public void EnvChange(byte type, string now, string old) => Sized(0xE3, () => { B(type); BVarChar(now); BVarChar(old); });
    public void EnvChangeBytes(byte type, byte[] now, byte[] old) => Sized(0xE3, () => { B(type); B((byte)now.Length); Raw(now); B((byte)old.Length); Raw(old); });

    public void LoginAck() => Sized(0xAD, () =>
    {
        B(1); Raw(new byte[] { 0x74, 0x00, 0x00, 0x04 }); BVarChar("Microsoft SQL Server"); Raw(new byte[] { 16, 0, 0x10, 0x7A });
    });

    public void ReturnStatus(int v) { B(0x79); I32(v); }

    public void ReturnValue(int ordinal, Var v)
    {
        B(0xAC); U16(ordinal);
        BVarChar(v.Name.StartsWith('@') ? v.Name : "@" + v.Name);
        B(1); I32(0); U16(1);
        var t = Wire(v.Type);
        TypeInfo(t);
        Value(t, v.Type.FromStore(Tds.ToStore(v.Value)));
    }

    public void ColMetadata(IList<(string name, SqlType type)> cols)
    {
        B(0x81); U16(cols.Count);
        foreach (var (name, type) in cols)
        {
            // Every column is flagged nullable, whereas SQL Server sets this flag from each
            // column's real nullability.
            I32(0); U16(0x0001 | 0x0008);
            TypeInfo(Wire(type));
            BVarChar(name ?? "");
        }
    }

    public void Row(IList<(string name, SqlType type)> cols, object[] values)
    {
        B(0xD1);
        for (int i = 0; i < cols.Count; i++) Value(Wire(cols[i].type), values[i]);
    }

    // The type as sent: text, ntext and image go out as their (max) forms.
    static SqlType Wire(SqlType t) => t.Name switch
    {
        "text" => SqlType.VarChar(-1),
        "ntext" => SqlType.NVarChar(-1),
        "image" => SqlType.Of("varbinary", -1),
        "datetime2" => SqlType.DateTime,
        "char" or "varchar" or "binary" or "varbinary" when t.Length > 8000 || t.Length == 0 => SqlType.Of(t.Name, -1),
        "nchar" or "nvarchar" when t.Length > 4000 || t.Length == 0 => SqlType.Of(t.Name, -1),
        _ => t,
    };

    static int DecimalLen(byte prec) => prec <= 9 ? 5 : prec <= 19 ? 9 : prec <= 28 ? 13 : 17;

    void TypeInfo(SqlType t)
    {
        switch (t.Name)
        {
            case "tinyint": B(0x26); B(1); break;
            case "smallint": B(0x26); B(2); break;
            case "int": B(0x26); B(4); break;
            case "bigint": B(0x26); B(8); break;
            case "bit": B(0x68); B(1); break;
            case "decimal": case "numeric": B(t.Name == "decimal" ? (byte)0x6A : (byte)0x6C); B((byte)DecimalLen(t.Precision)); B(t.Precision); B(t.Scale); break;
            case "money": B(0x6E); B(8); break;
            case "smallmoney": B(0x6E); B(4); break;
            case "float": B(0x6D); B(8); break;
            case "real": B(0x6D); B(4); break;
            case "datetime": B(0x6F); B(8); break;
            case "smalldatetime": B(0x6F); B(4); break;
            case "date": B(0x28); break;
            case "uniqueidentifier": B(0x24); B(16); break;
            case "char": case "varchar": B(t.Name == "char" ? (byte)0xAF : (byte)0xA7); U16(t.Length < 0 ? 0xFFFF : t.Length); Raw(Tds.Collation); break;
            case "nchar": case "nvarchar": B(t.Name == "nchar" ? (byte)0xEF : (byte)0xE7); U16(t.Length < 0 ? 0xFFFF : t.Length * 2); Raw(Tds.Collation); break;
            case "binary": case "varbinary": B(t.Name == "binary" ? (byte)0xAD : (byte)0xA5); U16(t.Length < 0 ? 0xFFFF : t.Length); break;
            default: throw new SqlError($"type {t.Name} cannot be sent");
        }
    }

    void Value(SqlType t, object v)
    {
        bool isNull = v == null || v is DBNull;
        switch (t.Name)
        {
            case "tinyint": case "smallint": case "int": case "bigint":
            {
                int n = t.Name switch { "tinyint" => 1, "smallint" => 2, "int" => 4, _ => 8 };
                if (isNull) { B(0); break; }
                long l = Convert.ToInt64(v);
                B((byte)n); _ms.Write(BitConverter.GetBytes(l), 0, n);
                break;
            }
            case "bit": if (isNull) B(0); else { B(1); B((bool)v ? (byte)1 : (byte)0); } break;
            case "float": if (isNull) B(0); else { B(8); _ms.Write(BitConverter.GetBytes(Convert.ToDouble(v))); } break;
            case "real": if (isNull) B(0); else { B(4); _ms.Write(BitConverter.GetBytes(Convert.ToSingle(v))); } break;
            case "money": case "smallmoney":
            {
                if (isNull) { B(0); break; }
                long units = (long)Math.Round(Convert.ToDecimal(v) * 10000m);
                if (t.Name == "smallmoney") { B(4); I32((int)units); }
                else { B(8); I32((int)(units >> 32)); I32((int)(units & 0xFFFFFFFF)); }
                break;
            }
            case "decimal": case "numeric":
            {
                if (isNull) { B(0); break; }
                decimal m = Math.Round(Convert.ToDecimal(v), t.Scale, MidpointRounding.AwayFromZero);
                var mag = BigInteger.Abs(new BigInteger(m * (decimal)Math.Pow(10, t.Scale)));
                int len = DecimalLen(t.Precision);
                var bytes = new byte[len - 1];
                mag.ToByteArray(isUnsigned: true).AsSpan().CopyTo(bytes);
                B((byte)len); B(m < 0 ? (byte)0 : (byte)1); Raw(bytes);
                break;
            }
            case "datetime": case "smalldatetime":
            {
                if (isNull) { B(0); break; }
                var d = (DateTime)v;
                if (t.Name == "smalldatetime")
                {
                    B(4); U16((d.Date - Tds.Epoch1900).Days); U16((int)Math.Round(d.TimeOfDay.TotalMinutes));
                }
                else
                {
                    int days = (d.Date - Tds.Epoch1900).Days;
                    long ticks = (long)Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3);
                    if (ticks >= 25920000) { days++; ticks = 0; }
                    B(8); I32(days); I32((int)ticks);
                }
                break;
            }
            case "date":
            {
                if (isNull) { B(0); break; }
                int days = (((DateTime)v).Date - DateTime.MinValue).Days;
                B(3); B((byte)days); B((byte)(days >> 8)); B((byte)(days >> 16));
                break;
            }
            case "uniqueidentifier": if (isNull) B(0); else { B(16); Raw(((Guid)v).ToByteArray()); } break;
            default:
            {
                byte[] data = isNull ? null : v is byte[] b ? b : t.IsUnicode ? Encoding.Unicode.GetBytes(v.ToString()) : Tds.Ansi.GetBytes(v.ToString());
                if (t.Length < 0)
                {
                    if (data == null) { I64(-1); break; }
                    I64(data.Length);
                    if (data.Length > 0) { I32(data.Length); Raw(data); }
                    I32(0);
                }
                else if (data == null) U16(0xFFFF);
                else { U16(data.Length); Raw(data); }
                break;
            }
        }
    }
}
