// Part of the SQL Server stand-in: TDS packets in and out, and the tokens of a response.
using System.Buffers.Binary;
using System.Data.SqlTypes;
using System.Text;

namespace SqlServerStandIn;

/// <summary>Reads whole TDS messages (all packets up to end-of-message) and writes responses as packets.</summary>
public sealed class TdsStream
{
    readonly Stream s;
    public int PacketSize = 4096;
    public TdsStream(Stream stream) { s = stream; }

    /// <summary>Returns the message type, the status of its first packet and its payload; null at end of stream.</summary>
    public async Task<(byte type, byte status, byte[] data)?> ReadMessage()
    {
        var data = new MemoryStream();
        var header = new byte[8];
        byte type = 0, first = 0; bool started = false;
        while (true)
        {
            if (!await ReadFull(header, 8)) return null;
            int len = BinaryPrimitives.ReadUInt16BigEndian(header.AsSpan(2));
            var body = new byte[len - 8];
            if (!await ReadFull(body, body.Length)) return null;
            if (!started) { type = header[0]; first = header[1]; started = true; }
            data.Write(body);
            if ((header[1] & 1) != 0) return (type, first, data.ToArray());
        }
    }

    async Task<bool> ReadFull(byte[] buf, int n)
    {
        int got = 0;
        while (got < n)
        {
            int r = await s.ReadAsync(buf.AsMemory(got, n - got));
            if (r == 0) return false;
            got += r;
        }
        return true;
    }

    public async Task Send(byte type, byte[] payload)
    {
        int max = PacketSize - 8, off = 0; byte id = 1;
        var outp = new MemoryStream();
        do
        {
            int n = Math.Min(max, payload.Length - off);
            bool last = off + n >= payload.Length;
            var h = new byte[8];
            h[0] = type; h[1] = (byte)(last ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(h.AsSpan(2), (ushort)(n + 8));
            // The SPID bytes (4 and 5) of each header stay zero in this stub, whereas SQL Server
            // writes the session's SPID into every response packet header.
            h[6] = id++;
            outp.Write(h); outp.Write(payload, off, n);
            off += n;
        } while (off < payload.Length);
        await s.WriteAsync(outp.ToArray());
        await s.FlushAsync();
    }
}

/// <summary>Builds the token stream of one response.</summary>
public sealed class TdsWriter
{
    public readonly MemoryStream Ms = new();
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // SQL_Latin1_General_CP1_CI_AS
    public const ushort DoneMore = 1, DoneError = 2, DoneCount = 0x10, DoneAttn = 0x20;

    public void B(byte v) => Ms.WriteByte(v);
    public void U16(int v) { Span<byte> b = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(b, (ushort)v); Ms.Write(b); }
    public void I32(int v) { Span<byte> b = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(b, v); Ms.Write(b); }
    public void I64(long v) { Span<byte> b = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(b, v); Ms.Write(b); }
    public void Raw(byte[] b) => Ms.Write(b);
    public void BVarChar(string v) { v ??= ""; if (v.Length > 255) v = v[..255]; B((byte)v.Length); Raw(Encoding.Unicode.GetBytes(v)); }
    public void UsVarChar(string v) { v ??= ""; U16(v.Length); Raw(Encoding.Unicode.GetBytes(v)); }
    public byte[] ToArray() => Ms.ToArray();

    // A token whose USHORT length comes first: writes the body through f, then patches the length.
    void Sized(byte token, Action f)
    {
        B(token); long at = Ms.Position; U16(0); f();
        long end = Ms.Position; Ms.Position = at; U16((int)(end - at - 2)); Ms.Position = end;
    }

    public void EnvChange(byte type, string nv, string ov) => Sized(0xE3, () => { B(type); BVarChar(nv); BVarChar(ov); });
    public void EnvChangeBytes(byte type, byte[] nv, byte[] ov) => Sized(0xE3, () => { B(type); B((byte)nv.Length); Raw(nv); B((byte)ov.Length); Raw(ov); });
    public void LoginAck() => Sized(0xAD, () =>
    {
        // The TDS version and server version in this acknowledgement are fixed, whatever the
        // client's login asked for; SQL Server negotiates the TDS version with the client and
        // reports its own build.
        B(1); Raw(new byte[] { 0x74, 0x00, 0x00, 0x04 }); BVarChar("Microsoft SQL Server"); Raw(new byte[] { 16, 0, 0x0F, 0xA0 });
    });
    public void Error(int number, byte cls, string msg, string proc = "", byte state = 1) => Sized(0xAA, () =>
    {
        I32(number); B(state); B(cls); UsVarChar(msg); BVarChar("127.0.0.1"); BVarChar(proc); I32(1);
    });
    public void Info(int number, string msg) => Sized(0xAB, () => { I32(number); B(1); B(0); UsVarChar(msg); BVarChar("127.0.0.1"); BVarChar(""); I32(1); });
    public void Done(byte token, ushort status, ushort curCmd, long rows) { B(token); U16(status); U16(curCmd); I64(rows); }
    public void ReturnStatus(int v) { B(0x79); I32(v); }

    public void ColMetadata(IList<TdsCol> cols)
    {
        B(0x81); U16(cols.Count);
        foreach (var c in cols)
        {
            I32(0);
            // Every column is flagged nullable here, whatever its data; SQL Server reports each
            // column's actual nullability.
            U16(1 | (c.Identity ? 0x10 : 0) | 0x08);
            c.WriteTypeInfo(this);
            BVarChar(c.Name);
        }
    }

    public void Row(IList<TdsCol> cols, object[] values)
    {
        B(0xD1);
        for (int i = 0; i < cols.Count; i++) cols[i].WriteValue(this, values[i]);
    }
}

public enum TdsKind { Int, Bit, Float, Decimal, NVarChar, VarBinary, DateTime2, Date, Time }

/// <summary>One result column, as SqlDataReader sees it: the TDS type and the way a value is written.</summary>
public sealed class TdsCol
{
    public string Name;
    public TdsKind Kind;
    public int Size;          // bytes for Int (1,2,4,8) and Float (4,8); chars/bytes for NVarChar/VarBinary, -1 = max
    public byte Scale;
    public bool Identity;

    public void WriteTypeInfo(TdsWriter w)
    {
        switch (Kind)
        {
            case TdsKind.Int: w.B(0x26); w.B((byte)Size); break;
            case TdsKind.Bit: w.B(0x68); w.B(1); break;
            case TdsKind.Float: w.B(0x6D); w.B((byte)Size); break;
            // Decimal columns are always described with precision 38, and DateTime2 and Time with
            // scale 7, unlike SQL Server, which sends each column's declared precision and scale.
            case TdsKind.Decimal: w.B(0x6A); w.B(17); w.B(38); w.B(Scale); break;
            case TdsKind.NVarChar: w.B(0xE7); w.U16(Size < 0 ? 0xFFFF : Math.Max(2, Size * 2)); w.Raw(TdsWriter.Collation); break;
            case TdsKind.VarBinary: w.B(0xA5); w.U16(Size < 0 ? 0xFFFF : Math.Max(1, Size)); break;
            case TdsKind.DateTime2: w.B(0x2A); w.B(7); break;
            case TdsKind.Date: w.B(0x28); break;
            case TdsKind.Time: w.B(0x29); w.B(7); break;
        }
    }

    public void WriteValue(TdsWriter w, object v)
    {
        bool isNull = v == null || v is DBNull;
        switch (Kind)
        {
            case TdsKind.Int:
                if (isNull) { w.B(0); break; }
                long l = Convert.ToInt64(v);
                w.B((byte)Size);
                if (Size == 1) w.B((byte)l); else if (Size == 2) w.U16((ushort)(short)l); else if (Size == 4) w.I32((int)l); else w.I64(l);
                break;
            case TdsKind.Bit:
                if (isNull) { w.B(0); break; }
                w.B(1); w.B((byte)(ToBool(v) ? 1 : 0)); break;
            case TdsKind.Float:
                if (isNull) { w.B(0); break; }
                w.B((byte)Size);
                if (Size == 4) w.I32(BitConverter.SingleToInt32Bits(Convert.ToSingle(v))); else w.I64(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v)));
                break;
            case TdsKind.Decimal:
                {
                    if (isNull) { w.B(0); break; }
                    var d = SqlDecimal.ConvertToPrecScale(new SqlDecimal(Convert.ToDecimal(v)), 38, Scale);
                    w.B(17); w.B((byte)(d.IsPositive ? 1 : 0));
                    foreach (int part in d.Data) w.I32(part);
                    break;
                }
            case TdsKind.NVarChar:
                {
                    if (isNull) { if (Size < 0) w.I64(-1); else w.U16(0xFFFF); break; }
                    var b = Encoding.Unicode.GetBytes(ToText(v));
                    if (Size < 0) Plp(w, b); else { w.U16(b.Length); w.Raw(b); }
                    break;
                }
            case TdsKind.VarBinary:
                {
                    if (isNull) { if (Size < 0) w.I64(-1); else w.U16(0xFFFF); break; }
                    var b = v as byte[] ?? Encoding.UTF8.GetBytes(v.ToString());
                    if (Size < 0) Plp(w, b); else { w.U16(b.Length); w.Raw(b); }
                    break;
                }
            case TdsKind.DateTime2:
                {
                    if (isNull) { w.B(0); break; }
                    var dt = Convert.ToDateTime(v);
                    w.B(8); Time5(w, dt.TimeOfDay.Ticks); Date3(w, dt);
                    break;
                }
            case TdsKind.Date:
                if (isNull) { w.B(0); break; }
                w.B(3); Date3(w, v is DateOnly don ? don.ToDateTime(TimeOnly.MinValue) : Convert.ToDateTime(v)); break;
            case TdsKind.Time:
                {
                    if (isNull) { w.B(0); break; }
                    long t = v is TimeSpan ts ? ts.Ticks : v is TimeOnly to ? to.Ticks : Convert.ToDateTime(v).TimeOfDay.Ticks;
                    t %= TimeSpan.TicksPerDay; if (t < 0) t += TimeSpan.TicksPerDay;
                    w.B(5); Time5(w, t);
                    break;
                }
        }
    }

    static void Plp(TdsWriter w, byte[] b)
    {
        w.I64(b.Length);
        if (b.Length > 0) { w.I32(b.Length); w.Raw(b); }
        w.I32(0);
    }
    static void Time5(TdsWriter w, long ticks) { for (int i = 0; i < 5; i++) w.B((byte)(ticks >> (8 * i))); }
    static void Date3(TdsWriter w, DateTime d) { int days = (int)(d.Date.Ticks / TimeSpan.TicksPerDay); w.B((byte)days); w.B((byte)(days >> 8)); w.B((byte)(days >> 16)); }
    public static bool ToBool(object v) => v switch
    {
        bool b => b,
        string s => s.Equals("true", StringComparison.OrdinalIgnoreCase) || (double.TryParse(s, out var d) && d != 0),
        byte[] a => a.Any(x => x != 0),
        _ => Convert.ToDouble(v) != 0
    };
    public static string ToText(object v) => v switch
    {
        DateTime d => d.ToString("yyyy-MM-dd HH:mm:ss.fff"),
        bool b => b ? "1" : "0",
        byte[] a => Encoding.UTF8.GetString(a),
        IFormattable f => f.ToString(null, System.Globalization.CultureInfo.InvariantCulture),
        _ => v.ToString()
    };
}
