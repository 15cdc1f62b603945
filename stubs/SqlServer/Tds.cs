// Stand-in for Microsoft SQL Server: the TDS 7.4 wire format (packets and tokens) that
// System.Data.SqlClient reads and writes.
using System.Buffers.Binary;
using System.Numerics;
using System.Text;

namespace SqlServerStandIn;

sealed class TdsMessage
{
    public byte Type;
    public byte Status;
    public byte[] Data;
}

sealed class TdsStream
{
    readonly Stream _s;
    byte _packetId;
    public int PacketSize = 4096;

    public TdsStream(Stream s) { _s = s; }

    byte[] ReadExact(int n)
    {
        var b = new byte[n];
        int got = 0;
        while (got < n)
        {
            int r = _s.Read(b, got, n - got);
            if (r <= 0) return null;
            got += r;
        }
        return b;
    }

    // Reads packets up to the end-of-message bit; null when the client has gone.
    public TdsMessage Read()
    {
        var ms = new MemoryStream();
        byte type = 0, firstStatus = 0;
        bool first = true;
        while (true)
        {
            var h = ReadExact(8);
            if (h == null) return null;
            int len = (h[2] << 8) | h[3];
            var body = ReadExact(len - 8);
            if (body == null) return null;
            if (first) { type = h[0]; firstStatus = h[1]; first = false; }
            ms.Write(body);
            if ((h[1] & 1) != 0) break;
        }
        return new TdsMessage { Type = type, Status = firstStatus, Data = ms.ToArray() };
    }

    public void Write(byte type, byte[] data)
    {
        int max = PacketSize - 8, off = 0;
        do
        {
            int n = Math.Min(max, data.Length - off);
            var p = new byte[n + 8];
            p[0] = type;
            p[1] = (byte)(off + n >= data.Length ? 1 : 0);
            p[2] = (byte)((n + 8) >> 8);
            p[3] = (byte)(n + 8);
            // The header's SPID bytes, 4 and 5, stay zero in this stub, while SQL Server fills
            // them with the session's SPID.
            p[6] = ++_packetId;
            Buffer.BlockCopy(data, off, p, 8, n);
            _s.Write(p, 0, p.Length);
            off += n;
        } while (off < data.Length);
        _s.Flush();
    }
}

enum ColKind { Int1, Int2, Int4, Int8, Bit, Decimal, Float, Real, DateTime, Guid, NVarChar, NVarCharMax, VarBinaryMax }

sealed class Column
{
    public string Name;
    public ColKind Kind;
}

// Builds a token stream for one response message.
sealed class TokenWriter
{
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // SQL_Latin1_General_CP1_CI_AS
    static readonly DateTime Epoch = new DateTime(1900, 1, 1);
    readonly MemoryStream _ms = new MemoryStream();

    public byte[] ToArray() => _ms.ToArray();
    public bool Empty => _ms.Length == 0;

    void B(byte b) => _ms.WriteByte(b);
    void U16(int v) { Span<byte> s = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(s, (ushort)v); _ms.Write(s); }
    void I32(int v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(s, v); _ms.Write(s); }
    void U32(uint v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteUInt32LittleEndian(s, v); _ms.Write(s); }
    void I64(long v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(s, v); _ms.Write(s); }
    void Bytes(byte[] b) => _ms.Write(b, 0, b.Length);
    void BVarchar(string s) { s ??= ""; B((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    void UsVarchar(string s) { s ??= ""; U16(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

    // A token whose USHORT length is known only after its body is written.
    void Sized(byte token, Action body)
    {
        B(token);
        long at = _ms.Position;
        U16(0);
        body();
        long end = _ms.Position;
        _ms.Position = at;
        U16((int)(end - at - 2));
        _ms.Position = end;
    }

    public void EnvChange(byte type, string newValue, string oldValue) =>
        Sized(0xE3, () => { B(type); BVarchar(newValue); BVarchar(oldValue); });

    public void EnvChangeBytes(byte type, byte[] newValue, byte[] oldValue) =>
        Sized(0xE3, () => { B(type); B((byte)newValue.Length); Bytes(newValue); B((byte)oldValue.Length); Bytes(oldValue); });

    /// <summary>
    /// The interface and product version sent back are fixed bytes, whatever the client's login
    /// asked for, while SQL Server reports its own build and the TDS version it agreed on with the
    /// client.
    /// </summary>
    public void LoginAck() =>
        Sized(0xAD, () => { B(1); Bytes(new byte[] { 0x74, 0x00, 0x00, 0x04 }); BVarchar("Microsoft SQL Server"); Bytes(new byte[] { 15, 0, 0x07, 0xD0 }); });

    /// <summary>
    /// State and line number are always 1 and the procedure name is empty, while SQL Server reports
    /// the error's real state, line and procedure.
    /// </summary>
    public void Message(bool error, int number, byte cls, string text, string server) =>
        Sized(error ? (byte)0xAA : (byte)0xAB, () => { I32(number); B(1); B(cls); UsVarchar(text); BVarchar(server); BVarchar(""); I32(1); });

    public const ushort DoneMore = 0x1, DoneError = 0x2, DoneCount = 0x10, DoneAttn = 0x20;

    public void Done(byte token, ushort status, ushort curCmd, long rowCount)
    {
        B(token); U16(status); U16(curCmd); I64(rowCount);
    }

    public void ReturnStatus(int value) { B(0x79); I32(value); }

    public void ColMetadata(IList<Column> cols)
    {
        B(0x81);
        U16(cols.Count);
        foreach (var c in cols)
        {
            U32(0);
            // Every column gets these same flags and a user type of zero, whatever its table
            // declares, while SQL Server sends each column's real nullability and updatability.
            U16(0x0009); // nullable, updatable
            switch (c.Kind)
            {
                case ColKind.Int1: B(0x26); B(1); break;
                case ColKind.Int2: B(0x26); B(2); break;
                case ColKind.Int4: B(0x26); B(4); break;
                case ColKind.Int8: B(0x26); B(8); break;
                case ColKind.Bit: B(0x68); B(1); break;
                // Every decimal column is announced with precision 38 and scale 4, whatever its
                // declared type, so Row scales each value by 10000 and rounds it to four places;
                // SQL Server uses each column's own precision and scale.
                case ColKind.Decimal: B(0x6A); B(17); B(38); B(4); break;
                case ColKind.Float: B(0x6D); B(8); break;
                case ColKind.Real: B(0x6D); B(4); break;
                case ColKind.DateTime: B(0x6F); B(8); break;
                case ColKind.Guid: B(0x24); B(16); break;
                // Every nvarchar column claims the 8000-byte maximum and the one fixed collation,
                // while SQL Server sends the declared length and the column's own collation.
                case ColKind.NVarChar: B(0xE7); U16(8000); Bytes(Collation); break;
                case ColKind.NVarCharMax: B(0xE7); U16(0xFFFF); Bytes(Collation); break;
                case ColKind.VarBinaryMax: B(0xA5); U16(0xFFFF); break;
            }
            BVarchar(c.Name);
        }
    }

    public void Row(IList<Column> cols, object[] values)
    {
        B(0xD1);
        for (int i = 0; i < cols.Count; i++)
        {
            var v = values[i];
            bool isNull = v == null || v is DBNull;
            switch (cols[i].Kind)
            {
                case ColKind.Int1: if (isNull) B(0); else { B(1); B((byte)Convert.ToInt64(v)); } break;
                case ColKind.Int2: if (isNull) B(0); else { B(2); U16((ushort)(short)Convert.ToInt64(v)); } break;
                case ColKind.Int4: if (isNull) B(0); else { B(4); I32((int)Convert.ToInt64(v)); } break;
                case ColKind.Int8: if (isNull) B(0); else { B(8); I64(Convert.ToInt64(v)); } break;
                case ColKind.Bit: if (isNull) B(0); else { B(1); B((byte)(Values.ToBool(v) ? 1 : 0)); } break;
                case ColKind.Decimal:
                    if (isNull) { B(0); break; }
                    {
                        var d = Math.Round(Values.ToDecimal(v) * 10000m);
                        var mag = BigInteger.Abs(new BigInteger(d)).ToByteArray();
                        B(17); B((byte)(d < 0 ? 0 : 1));
                        var m = new byte[16];
                        Buffer.BlockCopy(mag, 0, m, 0, Math.Min(16, mag.Length));
                        Bytes(m);
                    }
                    break;
                case ColKind.Float: if (isNull) B(0); else { B(8); I64(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v))); } break;
                case ColKind.Real: if (isNull) B(0); else { B(4); I32(BitConverter.SingleToInt32Bits(Convert.ToSingle(v))); } break;
                case ColKind.DateTime:
                    if (isNull) { B(0); break; }
                    {
                        var dt = Values.ToDateTime(v);
                        int days = (int)(dt.Date - Epoch).TotalDays;
                        long ticks = (long)Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3);
                        if (ticks >= 25920000) { days++; ticks = 0; }
                        B(8); I32(days); U32((uint)ticks);
                    }
                    break;
                case ColKind.Guid: if (isNull) B(0); else { B(16); Bytes(Values.ToGuid(v).ToByteArray()); } break;
                case ColKind.NVarChar:
                    if (isNull) U16(0xFFFF);
                    else { var b = Encoding.Unicode.GetBytes(Values.ToText(v)); U16(b.Length); Bytes(b); }
                    break;
                case ColKind.NVarCharMax: Plp(isNull ? null : Encoding.Unicode.GetBytes(Values.ToText(v))); break;
                case ColKind.VarBinaryMax: Plp(isNull ? null : Values.ToBytes(v)); break;
            }
        }
    }

    void Plp(byte[] b)
    {
        if (b == null) { I64(-1); return; }
        I64(b.Length);
        if (b.Length > 0) { I32(b.Length); Bytes(b); }
        I32(0);
    }
}

// Reads the little-endian fields of a client message.
sealed class TdsReader
{
    readonly byte[] _b;
    public int Pos;
    public TdsReader(byte[] b, int pos = 0) { _b = b; Pos = pos; }
    public bool More => Pos < _b.Length;
    public byte U8() => _b[Pos++];
    public byte Peek() => _b[Pos];
    public ushort U16() { var v = BinaryPrimitives.ReadUInt16LittleEndian(_b.AsSpan(Pos)); Pos += 2; return v; }
    public int I32() { var v = BinaryPrimitives.ReadInt32LittleEndian(_b.AsSpan(Pos)); Pos += 4; return v; }
    public uint U32() { var v = BinaryPrimitives.ReadUInt32LittleEndian(_b.AsSpan(Pos)); Pos += 4; return v; }
    public long I64() { var v = BinaryPrimitives.ReadInt64LittleEndian(_b.AsSpan(Pos)); Pos += 8; return v; }
    public ulong U64() { var v = BinaryPrimitives.ReadUInt64LittleEndian(_b.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var r = _b.AsSpan(Pos, n).ToArray(); Pos += n; return r; }
    public string Ucs2(int chars) { var s = Encoding.Unicode.GetString(_b, Pos, chars * 2); Pos += chars * 2; return s; }
    public string BVarchar() => Ucs2(U8());
    public string UsVarchar() => Ucs2(U16());
    public void SkipAllHeaders() { int total = BinaryPrimitives.ReadInt32LittleEndian(_b.AsSpan(Pos)); Pos += total; }
    public string Rest() => Encoding.Unicode.GetString(_b, Pos, _b.Length - Pos);
}
