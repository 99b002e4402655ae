// Part of the SQL Server stand-in: reads the typed parameters of an RPC request (TDS 7.4) as
// Mono's SqlClient sends them.
using System.Numerics;
using System.Text;

namespace ColegioServer.Tds;

/// <summary>
/// Reads the typed values of RPC parameters for the server in this folder; any type byte outside
/// the listed cases throws NotSupportedException, while SQL Server also accepts types such as
/// table-valued parameters, sql_variant and xml.
/// </summary>
public sealed class TdsReader
{
    readonly byte[] data;
    int pos;

    public TdsReader(byte[] data, int pos) { this.data = data; this.pos = pos; }

    public bool End => pos >= data.Length;
    public byte Peek() => data[pos];
    public byte Byte() => data[pos++];
    public int UShort() { pos += 2; return BitConverter.ToUInt16(data, pos - 2); }
    public int Int() { pos += 4; return BitConverter.ToInt32(data, pos - 4); }
    public long Long() { pos += 8; return BitConverter.ToInt64(data, pos - 8); }
    public byte[] Bytes(int n) { pos += n; return data[(pos - n)..pos]; }
    public string Chars(int n) => Encoding.Unicode.GetString(Bytes(n * 2));

    /// <summary>Reads TYPE_INFO and the value that follows it; null for SQL NULL.</summary>
    public object TypedValue()
    {
        byte type = Byte();
        switch (type)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F: case 0x6E: case 0x24:
            {
                Byte();
                int n = Byte();
                if (n == 0) return null;
                var b = Bytes(n);
                return type switch
                {
                    0x26 => n switch { 1 => (object)(int)b[0], 2 => (int)BitConverter.ToInt16(b), 4 => BitConverter.ToInt32(b), _ => BitConverter.ToInt64(b) },
                    0x68 => b[0] != 0,
                    0x6D => n == 4 ? BitConverter.ToSingle(b) : BitConverter.ToDouble(b),
                    0x6F => n == 4
                        ? new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        : new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3)),
                    0x6E => (n == 4 ? BitConverter.ToInt32(b) : ((long)BitConverter.ToInt32(b) << 32) | BitConverter.ToUInt32(b, 4)) / 10000m,
                    _ => new Guid(b),
                };
            }
            case 0x6A: case 0x6C:
            {
                Byte();
                Byte();
                int scale = Byte(), n = Byte();
                if (n == 0) return null;
                bool positive = Byte() == 1;
                var value = (decimal)new BigInteger(Bytes(n - 1), isUnsigned: true) / (decimal)Math.Pow(10, scale);
                return positive ? value : -value;
            }
            case 0x28: case 0x29: case 0x2A: case 0x2B:
            {
                int scale = type == 0x28 ? 0 : Byte();
                int n = Byte();
                if (n == 0) return null;
                var b = Bytes(n);
                int timeLength = type == 0x28 ? 0 : scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
                long time = 0;
                for (int i = timeLength - 1; i >= 0; i--) time = time * 256 + b[i];
                var result = new DateTime(0);
                // For datetimeoffset the two trailing offset bytes are never read, so the stored
                // UTC time comes back as a plain DateTime without its offset, which SQL Server
                // keeps.
                if (type != 0x29) result = result.AddDays(b[timeLength] | b[timeLength + 1] << 8 | b[timeLength + 2] << 16);
                return result.AddTicks(time * (long)Math.Pow(10, 7 - scale));
            }
            case 0xE7: case 0xEF: case 0xA7: case 0xAF: case 0xA5: case 0xAD:
            {
                int max = UShort();
                bool text = type != 0xA5 && type != 0xAD;
                if (text) Bytes(5);
                byte[] b;
                if (max == 0xFFFF) b = Plp();
                else { int n = UShort(); b = n == 0xFFFF ? null : Bytes(n); }
                return Decode(type, b);
            }
            case 0x63: case 0x23: case 0x22:
            {
                Int();
                if (type != 0x22) Bytes(5);
                int n = Int();
                return Decode(type, n < 0 ? null : Bytes(n));
            }
            default: throw new NotSupportedException($"TDS type 0x{type:X2}");
        }
    }

    /// <summary>
    /// varchar, char and text go through Latin-1 whatever collation the client sent, where SQL
    /// Server uses the collation's code page.
    /// </summary>
    static object Decode(byte type, byte[] b)
    {
        if (b == null) return null;
        return type switch
        {
            0xE7 or 0xEF or 0x63 => Encoding.Unicode.GetString(b),
            0xA7 or 0xAF or 0x23 => Encoding.Latin1.GetString(b),
            _ => b,
        };
    }

    byte[] Plp()
    {
        long total = Long();
        if (total == -1) return null;
        var result = new MemoryStream();
        for (int n = Int(); n > 0; n = Int()) result.Write(Bytes(n));
        return result.ToArray();
    }
}
