// Part of the SQL Server stand-in: reads the parameters of an RPC request (name, status, TYPE_INFO, value).
using System.Buffers.Binary;
using System.Data.SqlTypes;
using System.Text;

namespace SqlServerStandIn;

public sealed class RpcParam
{
    public string Name;
    public byte Status;
    public object Value;
}

public sealed class RpcReader
{
    readonly byte[] d;
    int pos;
    public RpcReader(byte[] data, int start) { d = data; pos = start; }
    public bool End => pos >= d.Length;
    public bool AtBatchSeparator => d[pos] == 0x80 || d[pos] == 0xFF || d[pos] == 0xFE;
    public void Skip(int n) => pos += n;
    public byte U8() => d[pos++];
    public int U16() { int v = BinaryPrimitives.ReadUInt16LittleEndian(d.AsSpan(pos)); pos += 2; return v; }
    int I32() { int v = BinaryPrimitives.ReadInt32LittleEndian(d.AsSpan(pos)); pos += 4; return v; }
    long I64() { long v = BinaryPrimitives.ReadInt64LittleEndian(d.AsSpan(pos)); pos += 8; return v; }
    public string Chars(int n) { var s = Encoding.Unicode.GetString(d, pos, n * 2); pos += n * 2; return s; }
    byte[] Bytes(int n) { var b = d.AsSpan(pos, n).ToArray(); pos += n; return b; }

    public RpcParam Param()
    {
        var p = new RpcParam { Name = Chars(U8()) };
        p.Status = U8();
        byte type = U8();
        p.Value = Value(type);
        return p;
    }

    object Value(byte type)
    {
        switch (type)
        {
            // fixed-length types
            case 0x1F: return DBNull.Value;
            case 0x30: return U8();
            case 0x32: return U8() != 0;
            case 0x34: return (short)U16();
            case 0x38: return I32();
            case 0x7F: return I64();
            case 0x3B: return BitConverter.Int32BitsToSingle(I32());
            case 0x3E: return BitConverter.Int64BitsToDouble(I64());
            case 0x3C: return Money8();
            case 0x7A: return I32() / 10000m;
            case 0x3D: return DateTime8();
            case 0x3A: return SmallDateTime();
            // one-byte length types
            case 0x26: case 0x68: case 0x6D: case 0x6E: case 0x6F: case 0x24:
                {
                    U8(); int len = U8();
                    if (len == 0) return DBNull.Value;
                    return type switch
                    {
                        0x26 => len == 1 ? U8() : len == 2 ? (short)U16() : len == 4 ? I32() : I64(),
                        0x68 => U8() != 0,
                        0x6D => len == 4 ? BitConverter.Int32BitsToSingle(I32()) : BitConverter.Int64BitsToDouble(I64()),
                        0x6E => len == 4 ? I32() / 10000m : Money8(),
                        0x6F => len == 4 ? SmallDateTime() : DateTime8(),
                        _ => new Guid(Bytes(16)).ToString()
                    };
                }
            case 0x6A: case 0x6C:
                {
                    U8(); byte prec = U8(), scale = U8();
                    int len = U8();
                    if (len == 0) return DBNull.Value;
                    bool positive = U8() == 1;
                    var parts = new int[4];
                    for (int i = 0; i < (len - 1) / 4; i++) parts[i] = I32();
                    return new SqlDecimal(Math.Max(prec, (byte)1), scale, positive, parts).Value;
                }
            case 0x28: { int len = U8(); return len == 0 ? DBNull.Value : Date3(); }
            case 0x29: { byte scale = U8(); int len = U8(); return len == 0 ? DBNull.Value : new TimeSpan(Time(len, scale)); }
            case 0x2A: { byte scale = U8(); int len = U8(); if (len == 0) return DBNull.Value; long t = Time(len - 3, scale); return Date3().AddTicks(t); }
            // The date and time arrive as UTC; adding the offset gives local time, and the offset
            // itself is then dropped, so a datetimeoffset parameter becomes a plain DateTime.
            case 0x2B: { byte scale = U8(); int len = U8(); if (len == 0) return DBNull.Value; long t = Time(len - 5, scale); var dt = Date3().AddTicks(t); short off = (short)U16(); return dt.AddMinutes(off); }
            // two-byte length types (varchar, nvarchar, varbinary, char, nchar, binary)
            case 0xA7: case 0xAF: case 0xE7: case 0xEF: case 0xA5: case 0xAD:
                {
                    int max = U16();
                    bool chars = type != 0xA5 && type != 0xAD;
                    // The five collation bytes are skipped, so non-Unicode text is always decoded
                    // as code page 1252 whatever collation the client sent, where SQL Server would
                    // honour that collation.
                    if (chars) pos += 5;
                    byte[] b;
                    if (max == 0xFFFF) b = Plp();
                    else { int len = U16(); b = len == 0xFFFF ? null : Bytes(len); }
                    if (b == null) return DBNull.Value;
                    if (!chars) return b;
                    return type == 0xE7 || type == 0xEF ? Encoding.Unicode.GetString(b) : Encoding.GetEncoding(1252).GetString(b);
                }
            // text, ntext, image
            case 0x23: case 0x63: case 0x22:
                {
                    I32();
                    if (type != 0x22) pos += 5;
                    int len = I32();
                    if (len == -1) return DBNull.Value;
                    var b = Bytes(len);
                    return type == 0x22 ? b : type == 0x63 ? Encoding.Unicode.GetString(b) : Encoding.GetEncoding(1252).GetString(b);
                }
            // Parameter types with no case here, such as xml, sql_variant or table-valued
            // parameters, end the request with error 8016, whereas SQL Server accepts them.
            default: throw new TSqlException(8016, $"The stand-in does not take parameters of TDS type 0x{type:X2}.");
        }
    }

    decimal Money8() { long hi = I32(); uint lo = (uint)I32(); return ((hi << 32) | lo) / 10000m; }
    DateTime DateTime8() { int days = I32(); uint ticks = (uint)I32(); return new DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks * 10 / 3.0)); }
    DateTime SmallDateTime() { int days = U16(), mins = U16(); return new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
    DateTime Date3() { int days = d[pos] | d[pos + 1] << 8 | d[pos + 2] << 16; pos += 3; return new DateTime(days * TimeSpan.TicksPerDay); }
    long Time(int len, byte scale)
    {
        long v = 0;
        for (int i = 0; i < len; i++) v |= (long)d[pos + i] << (8 * i);
        pos += len;
        for (int i = scale; i < 7; i++) v *= 10;
        return v;
    }
    byte[] Plp()
    {
        long total = I64();
        if (total == -1) return null;
        var ms = new MemoryStream();
        while (true) { int n = I32(); if (n == 0) break; ms.Write(d, pos, n); pos += n; }
        return ms.ToArray();
    }
}
