// Part of the SQL Server stand-in: writes the TDS 7.4 tokens (LOGINACK, ENVCHANGE, COLMETADATA,
// TABNAME, COLINFO, ROW, DONE, ERROR) that Mono's SqlClient reads, split into packets.
using System.Data;
using System.Numerics;
using System.Text;

namespace ColegioServer.Tds;

/// <summary>
/// Buffers TDS tokens and sends them as packets; where SQL Server reports each column's declared
/// type, this writer sends every string as nvarchar with one fixed collation, every binary as
/// varbinary, every DateTime as datetime and every decimal at the full 17-byte length.
/// </summary>
public sealed class TdsWriter
{
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    readonly MemoryStream buffer = new();
    readonly Stream stream;
    public int PacketSize { get; set; } = 4096;

    public TdsWriter(Stream stream) { this.stream = stream; }

    public void Byte(byte b) => buffer.WriteByte(b);
    public void Bytes(byte[] b) => buffer.Write(b, 0, b.Length);
    public void UShort(int v) { Byte((byte)v); Byte((byte)(v >> 8)); }
    public void Int(int v) => Bytes(BitConverter.GetBytes(v));
    public void Long(long v) => Bytes(BitConverter.GetBytes(v));
    public void BVarChar(string s) { s ??= ""; Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public void UsVarChar(string s) { s ??= ""; UShort(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

    /// <summary>Sends what was written as one message of the given packet type.</summary>
    public void Flush(byte type = 0x04)
    {
        byte[] data = buffer.ToArray();
        buffer.SetLength(0);
        int max = PacketSize - 8, offset = 0;
        byte id = 1;
        do
        {
            int n = Math.Min(max, data.Length - offset);
            bool last = offset + n >= data.Length;
            // The SPID in the header is the same fixed value on every connection, while SQL Server
            // gives each session its own.
            var header = new byte[] { type, (byte)(last ? 1 : 0), (byte)((n + 8) >> 8), (byte)(n + 8), 0, 51, id++, 0 };
            stream.Write(header);
            stream.Write(data, offset, n);
            offset += n;
        } while (offset < data.Length);
        stream.Flush();
    }

    /// <summary>Writes a token whose body is preceded by its USHORT length.</summary>
    public void Token(byte token, Action body)
    {
        Byte(token);
        long at = buffer.Position;
        UShort(0);
        body();
        long end = buffer.Position;
        buffer.Position = at;
        UShort((int)(end - at - 2));
        buffer.Position = end;
    }

    public void EnvChange(byte type, string value, string old = "")
        => Token(0xE3, () => { Byte(type); BVarChar(value); BVarChar(old); });

    /// <summary>
    /// The TDS version and server version are fixed, whatever version the client's LOGIN7 asked
    /// for.
    /// </summary>
    public void LoginAck()
        => Token(0xAD, () => { Byte(1); Bytes(new byte[] { 0x74, 0, 0, 4 }); BVarChar("Microsoft SQL Server"); Bytes(new byte[] { 15, 0, 0x10, 0 }); });

    public void Done(byte token, int status, int command = 0, long count = 0)
    {
        Byte(token);
        UShort(status);
        UShort(command);
        Long(count);
    }

    /// <summary>
    /// State and line number are always 1 and the procedure name is empty, where SQL Server reports
    /// the line the error came from.
    /// </summary>
    public void Error(int number, string message, byte severity = 16)
        => Token(0xAA, () => { Int(number); Byte(1); Byte(severity); UsVarChar(message); BVarChar("COLEGIO"); BVarChar(""); Int(1); });

    public void ReturnStatus(int value) { Byte(0x79); Int(value); }

    /// <summary>Writes a result set; with browse set, also the base tables and key columns.</summary>
    public void Result(DataTable table, bool browse, bool withRows)
    {
        var cols = table.Columns.Cast<DataColumn>().ToList();
        Byte(0x81);
        UShort(cols.Count);
        foreach (var c in cols)
        {
            Int(0);
            int flags = (c.ExtendedProperties["Nullable"] is false ? 0 : 1) | (Prop(c, "ReadOnly") || Prop(c, "Identity") ? 0 : 8) | (Prop(c, "Identity") ? 0x10 : 0);
            if (browse && Prop(c, "IsKey")) flags |= 0x4000;
            UShort(flags);
            TypeInfo(c);
            BVarChar(c.ExtendedProperties["Name"] as string ?? c.ColumnName);
        }
        var tables = cols.Select(c => c.ExtendedProperties["BaseTable"] as string).Where(t => t != null).Distinct().ToList();
        if (browse && tables.Count > 0)
        {
            Token(0xA4, () =>
            {
                foreach (var t in tables)
                {
                    var parts = t.Split('.');
                    Byte((byte)parts.Length);
                    foreach (var p in parts) UsVarChar(p);
                }
            });
            Token(0xA5, () =>
            {
                for (int i = 0; i < cols.Count; i++)
                {
                    var c = cols[i];
                    int tab = tables.IndexOf(c.ExtendedProperties["BaseTable"] as string) + 1;
                    string baseName = c.ExtendedProperties["BaseColumn"] as string;
                    bool different = baseName != null && baseName != (c.ExtendedProperties["Name"] as string ?? c.ColumnName);
                    Byte((byte)(i + 1));
                    Byte((byte)tab);
                    Byte((byte)((tab == 0 ? 4 : 0) | (Prop(c, "IsKey") ? 8 : 0) | (different ? 0x20 : 0)));
                    if (different) BVarChar(baseName);
                }
            });
        }
        if (!withRows) return;
        foreach (DataRow row in table.Rows)
        {
            Byte(0xD1);
            foreach (var c in cols) Value(c, row[c]);
        }
    }

    static bool Prop(DataColumn c, string name) => c.ExtendedProperties[name] is true;

    /// <summary>Types sent with a fixed-length token when the column is NOT NULL, as SQL Server does.</summary>
    static readonly Dictionary<Type, (byte token, byte nullable, byte length)> Fixed = new()
    {
        [typeof(int)] = (0x38, 0x26, 4), [typeof(long)] = (0x7F, 0x26, 8), [typeof(short)] = (0x34, 0x26, 2), [typeof(byte)] = (0x30, 0x26, 1),
        [typeof(bool)] = (0x32, 0x68, 1), [typeof(DateTime)] = (0x3D, 0x6F, 8), [typeof(double)] = (0x3E, 0x6D, 8), [typeof(float)] = (0x3B, 0x6D, 4),
    };

    static bool IsFixed(DataColumn c) => c.ExtendedProperties["Nullable"] is false && Fixed.ContainsKey(c.DataType);
    static int Size(DataColumn c) => c.ExtendedProperties["Size"] as int? ?? 0;
    static bool IsMax(DataColumn c) => Size(c) <= 0 || Size(c) > (c.DataType == typeof(string) ? 4000 : 8000);

    void TypeInfo(DataColumn c)
    {
        var t = c.DataType;
        if (t == typeof(string))
        {
            Byte(0xE7); UShort(IsMax(c) ? 0xFFFF : Size(c) * 2); Bytes(Collation);
        }
        else if (Fixed.TryGetValue(t, out var f))
        {
            if (IsFixed(c)) Byte(f.token);
            else { Byte(f.nullable); Byte(f.length); }
        }
        else if (t == typeof(Guid)) { Byte(0x24); Byte(16); }
        else if (t == typeof(decimal))
        {
            Byte(0x6A); Byte(17);
            Byte((byte)(c.ExtendedProperties["Precision"] as int? ?? 38));
            Byte((byte)(c.ExtendedProperties["Scale"] as int? ?? 4));
        }
        else if (t == typeof(byte[])) { Byte(0xA5); UShort(IsMax(c) ? 0xFFFF : Size(c)); }
        else throw new NotSupportedException(t.Name);
    }

    void Value(DataColumn c, object v)
    {
        var t = c.DataType;
        bool isNull = v == null || v is DBNull;
        if (t == typeof(string) || t == typeof(byte[]))
        {
            byte[] data = isNull ? null : v as byte[] ?? Encoding.Unicode.GetBytes((string)v);
            int max = t == typeof(string) ? Size(c) * 2 : Size(c);
            if (!IsMax(c) && data?.Length > max) data = data[..max];
            if (IsMax(c))
            {
                if (data == null) { Long(-1); return; }
                Long(data.Length);
                if (data.Length > 0) { Int(data.Length); Bytes(data); }
                Int(0);
            }
            else if (data == null) UShort(0xFFFF);
            else { UShort(data.Length); Bytes(data); }
            return;
        }
        bool isFixed = IsFixed(c);
        if (isNull && isFixed) v = Activator.CreateInstance(t);
        else if (isNull) { Byte(0); return; }
        if (!isFixed && Fixed.TryGetValue(t, out var f)) Byte(f.length);
        switch (v)
        {
            case int i: Int(i); break;
            case long l: Long(l); break;
            case short s: UShort(s); break;
            case byte b: Byte(b); break;
            case bool b: Byte((byte)(b ? 1 : 0)); break;
            case double d: Bytes(BitConverter.GetBytes(d)); break;
            case float x: Bytes(BitConverter.GetBytes(x)); break;
            case Guid g: Byte(16); Bytes(g.ToByteArray()); break;
            case DateTime d:
                long ticks = Math.Min((long)Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3), 25919999);
                Int((d.Date - new DateTime(1900, 1, 1)).Days); Int((int)ticks);
                break;
            case decimal m:
                int scale = c.ExtendedProperties["Scale"] as int? ?? 4;
                var n = new BigInteger(Math.Round(m, scale) * (decimal)Math.Pow(10, scale));
                var bytes = BigInteger.Abs(n).ToByteArray();
                Byte(17); Byte((byte)(n.Sign < 0 ? 0 : 1));
                for (int k = 0; k < 16; k++) Byte(k < bytes.Length ? bytes[k] : (byte)0);
                break;
            default: throw new NotSupportedException(v.GetType().Name);
        }
    }
}
