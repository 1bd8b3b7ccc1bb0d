// SQL Server stand-in: TDS 7.4 wire format pieces (packets, tokens, data types) as SqlClient reads and writes them.
using System.Buffers.Binary;
using System.Data.SqlTypes;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn;

/// <summary>One request as the client sent it: the packet type, the reset flag, and the joined payload.</summary>
sealed record TdsMessage(byte Type, byte Status, byte[] Data);

/// <summary>Reads and writes TDS packets on one socket.</summary>
sealed class TdsStream
{
    public const byte SqlBatch = 1, Rpc = 3, TabularResult = 4, Attention = 6, TransactionManager = 14, Login7 = 16, PreLogin = 18;
    readonly NetworkStream _net;
    public int PacketSize = 4096;
    public TdsStream(NetworkStream net) => _net = net;

    /// <summary>Reads packets up to the end-of-message flag; null when the client closed the socket.</summary>
    public TdsMessage Read()
    {
        var body = new MemoryStream();
        byte type = 0, status = 0, firstStatus = 0;
        bool first = true;
        var header = new byte[8];
        do
        {
            if (!Fill(header)) return null;
            type = header[0]; status = header[1];
            if (first) { firstStatus = status; first = false; }
            int length = BinaryPrimitives.ReadUInt16BigEndian(header.AsSpan(2));
            var data = new byte[length - 8];
            if (!Fill(data)) return null;
            body.Write(data);
        } while ((status & 1) == 0);
        return new TdsMessage(type, firstStatus, body.ToArray());
    }

    bool Fill(byte[] buffer)
    {
        int read = 0;
        while (read < buffer.Length)
        {
            int n;
            try { n = _net.Read(buffer, read, buffer.Length - read); } catch (IOException) { return false; }
            if (n == 0) return false;
            read += n;
        }
        return true;
    }

    public bool DataAvailable => _net.DataAvailable;

    /// <summary>Sends a whole response, cut into packets of the negotiated size.</summary>
    public void Write(byte type, byte[] payload)
    {
        int max = PacketSize - 8, offset = 0;
        byte id = 1;
        do
        {
            int n = Math.Min(max, payload.Length - offset);
            var packet = new byte[n + 8];
            packet[0] = type;
            packet[1] = (byte)(offset + n >= payload.Length ? 1 : 0);
            BinaryPrimitives.WriteUInt16BigEndian(packet.AsSpan(2), (ushort)(n + 8));
            // The header's SPID bytes (4 and 5) and the window byte stay zero, while SQL Server
            // puts the session's SPID into the headers of its responses.
            packet[6] = id++;
            Array.Copy(payload, offset, packet, 8, n);
            _net.Write(packet);
            offset += n;
        } while (offset < payload.Length);
        _net.Flush();
    }
}

/// <summary>Little-endian reader over a request payload.</summary>
sealed class TdsReader
{
    readonly byte[] _b;
    public int Pos;
    public TdsReader(byte[] b, int pos = 0) { _b = b; Pos = pos; }
    public bool End => Pos >= _b.Length;
    public byte Byte() => _b[Pos++];
    public ushort UShort() { var v = BinaryPrimitives.ReadUInt16LittleEndian(_b.AsSpan(Pos)); Pos += 2; return v; }
    public int Int() { var v = BinaryPrimitives.ReadInt32LittleEndian(_b.AsSpan(Pos)); Pos += 4; return v; }
    public uint UInt() { var v = BinaryPrimitives.ReadUInt32LittleEndian(_b.AsSpan(Pos)); Pos += 4; return v; }
    public long Long() { var v = BinaryPrimitives.ReadInt64LittleEndian(_b.AsSpan(Pos)); Pos += 8; return v; }
    public ulong ULong() { var v = BinaryPrimitives.ReadUInt64LittleEndian(_b.AsSpan(Pos)); Pos += 8; return v; }
    public byte[] Bytes(int n) { var v = _b.AsSpan(Pos, n).ToArray(); Pos += n; return v; }
    public string Unicode(int chars) { var s = Encoding.Unicode.GetString(_b, Pos, chars * 2); Pos += chars * 2; return s; }
    public string BVarChar() => Unicode(Byte());
    public string UsVarChar() => Unicode(UShort());
    public byte[] Plp()
    {
        ulong total = ULong();
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        for (uint chunk = UInt(); chunk != 0; chunk = UInt()) ms.Write(Bytes((int)chunk));
        return ms.ToArray();
    }
}

/// <summary>Builds a response payload token by token.</summary>
sealed class TdsWriter
{
    /// <summary>
    /// Every text column and parameter carries this one collation whatever its declared collation,
    /// whereas SQL Server sends each column's own collation.
    /// </summary>
    public static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General, case-insensitive
    readonly MemoryStream _ms = new();
    public byte[] ToArray() => _ms.ToArray();
    public int Length => (int)_ms.Length;
    public void Byte(byte v) => _ms.WriteByte(v);
    public void Bytes(byte[] v) => _ms.Write(v);
    public void UShort(int v) { Span<byte> s = stackalloc byte[2]; BinaryPrimitives.WriteUInt16LittleEndian(s, (ushort)v); _ms.Write(s); }
    public void Int(int v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteInt32LittleEndian(s, v); _ms.Write(s); }
    public void UInt(uint v) { Span<byte> s = stackalloc byte[4]; BinaryPrimitives.WriteUInt32LittleEndian(s, v); _ms.Write(s); }
    public void Long(long v) { Span<byte> s = stackalloc byte[8]; BinaryPrimitives.WriteInt64LittleEndian(s, v); _ms.Write(s); }
    public void BVarChar(string s) { Byte((byte)s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }
    public void UsVarChar(string s) { UShort(s.Length); Bytes(Encoding.Unicode.GetBytes(s)); }

    /// <summary>A token whose body starts with a two-byte length.</summary>
    public void Token(byte token, Action<TdsWriter> body)
    {
        var inner = new TdsWriter();
        body(inner);
        Byte(token);
        UShort(inner.Length);
        Bytes(inner.ToArray());
    }

    public void EnvChange(byte type, byte[] newValue, byte[] oldValue) => Token(0xE3, w =>
    {
        w.Byte(type); w.Byte((byte)newValue.Length); w.Bytes(newValue); w.Byte((byte)oldValue.Length); w.Bytes(oldValue);
    });

    public void EnvChange(byte type, string newValue, string oldValue) => Token(0xE3, w =>
    {
        w.Byte(type); w.BVarChar(newValue); w.BVarChar(oldValue);
    });

    public void Message(bool error, int number, byte state, byte severity, string text) => Token(error ? (byte)0xAA : (byte)0xAB, w =>
    {
        // The server name is always STANDIN, the procedure name empty and the line number 1,
        // unlike SQL Server, which sends its own server name, the procedure that raised the
        // message and the line within the batch.
        w.Int(number); w.Byte(state); w.Byte(severity); w.UsVarChar(text); w.BVarChar("STANDIN"); w.BVarChar(""); w.Int(1);
    });

    public const ushort DoneMore = 0x1, DoneError = 0x2, DoneCount = 0x10, DoneAttention = 0x20;

    public void Done(byte token, ushort status, ushort command, long rows)
    {
        Byte(token); UShort(status); UShort(command); Long(rows);
    }
}

/// <summary>The SQL Server types the stand-in sends and takes, with their TDS encodings.</summary>
sealed class SqlColumnType
{
    public string Name;        // uniqueidentifier, bit, tinyint, smallint, int, bigint, decimal, float, real, datetime, nvarchar, varbinary, xml
    public byte Precision = 18, Scale;

    public static SqlColumnType FromDeclared(string declared)
    {
        if (string.IsNullOrWhiteSpace(declared)) return null;
        var d = declared.Trim().ToLowerInvariant();
        var args = new List<int>();
        int p = d.IndexOfAny(new[] { '(', '_' });
        if (p >= 0)
        {
            foreach (var a in d[(p + 1)..].TrimEnd(')').Split(',', '_'))
                if (int.TryParse(a.Trim(), out var n)) args.Add(n);
            d = d[..p].Trim();
        }
        // Several SQL Server types are folded into fewer here: date, smalldatetime and datetime2
        // all go out as datetime (1/300 second steps), and money and smallmoney as decimal(19,4),
        // where SQL Server sends each with its own TDS type; an unknown declared type becomes
        // nvarchar.
        string name = d switch
        {
            "uniqueidentifier" => "uniqueidentifier",
            "bit" => "bit",
            "tinyint" => "tinyint",
            "smallint" => "smallint",
            "int" or "integer" => "int",
            "bigint" => "bigint",
            "decimal" or "numeric" or "money" or "smallmoney" => "decimal",
            "float" or "double" => "float",
            "real" => "real",
            "datetime" or "smalldatetime" or "datetime2" or "date" => "datetime",
            "varbinary" or "binary" or "image" or "blob" => "varbinary",
            "xml" => "xml",
            _ => "nvarchar",
        };
        var t = new SqlColumnType { Name = name };
        if (name == "decimal")
        {
            if (d.Contains("money")) { t.Precision = 19; t.Scale = 4; }
            else if (args.Count > 0) { t.Precision = (byte)args[0]; t.Scale = (byte)(args.Count > 1 ? args[1] : 0); }
            else { t.Precision = 18; t.Scale = 0; }
        }
        return t;
    }

    /// <summary>The type of a computed column, guessed from its values.</summary>
    public static SqlColumnType FromValues(IEnumerable<object> values)
    {
        string name = null;
        foreach (var v in values)
        {
            switch (v)
            {
                case null: case DBNull: continue;
                case long l: if (name == null || name == "int") name = l is >= int.MinValue and <= int.MaxValue ? "int" : "bigint"; break;
                case double: if (name != "nvarchar") name = "float"; break;
                case byte[]: name = "varbinary"; break;
                case decimal: return new SqlColumnType { Name = "decimal", Precision = 38, Scale = 0 };
                case string str when name is null or "datetime" && DateText.IsMatch(str): name = "datetime"; break;
                default: name = "nvarchar"; break;
            }
        }
        return new SqlColumnType { Name = name ?? "nvarchar" };
    }

    static readonly System.Text.RegularExpressions.Regex DateText = new(@"^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$");

    public void WriteTypeInfo(TdsWriter w)
    {
        switch (Name)
        {
            case "uniqueidentifier": w.Byte(0x24); w.Byte(16); break;
            case "bit": w.Byte(0x68); w.Byte(1); break;
            case "tinyint": w.Byte(0x26); w.Byte(1); break;
            case "smallint": w.Byte(0x26); w.Byte(2); break;
            case "int": w.Byte(0x26); w.Byte(4); break;
            case "bigint": w.Byte(0x26); w.Byte(8); break;
            case "decimal": w.Byte(0x6A); w.Byte(17); w.Byte(Precision); w.Byte(Scale); break;
            case "float": w.Byte(0x6D); w.Byte(8); break;
            case "real": w.Byte(0x6D); w.Byte(4); break;
            case "datetime": w.Byte(0x6F); w.Byte(8); break;
            case "varbinary": w.Byte(0xA5); w.UShort(0xFFFF); break;
            case "xml": w.Byte(0xF1); w.Byte(0); break;
            default: w.Byte(0xE7); w.UShort(0xFFFF); w.Bytes(TdsWriter.Collation); break;
        }
    }

    /// <summary>Writes one value as a ROW token carries it; SQLite values are converted to this type.</summary>
    public void WriteValue(TdsWriter w, object v)
    {
        bool isNull = v == null || v is DBNull;
        switch (Name)
        {
            case "uniqueidentifier":
                if (isNull) { w.Byte(0); break; }
                w.Byte(16); w.Bytes((v is Guid g ? g : Guid.Parse(Convert.ToString(v))).ToByteArray()); break;
            case "bit":
                if (isNull) { w.Byte(0); break; }
                w.Byte(1); w.Byte((byte)(ToBool(v) ? 1 : 0)); break;
            case "tinyint": case "smallint": case "int": case "bigint":
                {
                    int size = Name switch { "tinyint" => 1, "smallint" => 2, "int" => 4, _ => 8 };
                    if (isNull) { w.Byte(0); break; }
                    long l = v is string s ? (long)decimal.Parse(s, System.Globalization.CultureInfo.InvariantCulture) : Convert.ToInt64(v);
                    w.Byte((byte)size);
                    for (int i = 0; i < size; i++) w.Byte((byte)(l >> (8 * i)));
                    break;
                }
            case "decimal":
                {
                    if (isNull) { w.Byte(0); break; }
                    decimal dec = v is string s ? decimal.Parse(s, System.Globalization.CultureInfo.InvariantCulture) : Convert.ToDecimal(v);
                    var sd = SqlDecimal.ConvertToPrecScale(new SqlDecimal(Math.Round(dec, Scale)), Precision, Scale);
                    w.Byte(17); w.Byte((byte)(sd.IsPositive ? 1 : 0));
                    foreach (var part in sd.Data) w.Int(part);
                    break;
                }
            case "float":
                if (isNull) { w.Byte(0); break; }
                w.Byte(8); w.Long(BitConverter.DoubleToInt64Bits(Convert.ToDouble(v, System.Globalization.CultureInfo.InvariantCulture))); break;
            case "real":
                if (isNull) { w.Byte(0); break; }
                w.Byte(4); w.Int(BitConverter.SingleToInt32Bits(Convert.ToSingle(v, System.Globalization.CultureInfo.InvariantCulture))); break;
            case "datetime":
                {
                    if (isNull) { w.Byte(0); break; }
                    DateTime dt = v is DateTime d0 ? d0 : Values.ParseDate(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture));
                    var baseDate = new DateTime(1900, 1, 1);
                    int days = (int)(dt.Date - baseDate).TotalDays;
                    uint ticks = (uint)Math.Round((dt - dt.Date).Ticks / (TimeSpan.TicksPerMillisecond * 10 / 3.0));
                    w.Byte(8); w.Int(days); w.UInt(ticks); break;
                }
            case "varbinary":
                WritePlp(w, isNull ? null : v as byte[] ?? Encoding.UTF8.GetBytes(Convert.ToString(v))); break;
            default:
                WritePlp(w, isNull ? null : Encoding.Unicode.GetBytes(Values.ToText(v))); break;
        }
    }

    static bool ToBool(object v) => v switch
    {
        bool b => b,
        long l => l != 0,
        double d => d != 0,
        string s => s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase),
        _ => Convert.ToBoolean(v),
    };

    static void WritePlp(TdsWriter w, byte[] data)
    {
        if (data == null) { w.Long(-1); return; }
        w.Long(data.Length);
        if (data.Length > 0) { w.UInt((uint)data.Length); w.Bytes(data); }
        w.UInt(0);
    }
}

/// <summary>Conversions between .NET values, SQLite storage and text.</summary>
static class Values
{
    public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";

    public static DateTime ParseDate(string s) =>
        DateTime.Parse(s, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.AllowWhiteSpaces);

    public static string ToText(object v) => v switch
    {
        double d => d.ToString("R", System.Globalization.CultureInfo.InvariantCulture),
        DateTime dt => dt.ToString(DateFormat, System.Globalization.CultureInfo.InvariantCulture),
        _ => Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture),
    };

    /// <summary>What a parameter value is stored as in SQLite.</summary>
    public static object ToStorage(object v) => v switch
    {
        null => DBNull.Value,
        Guid g => g.ToString("D").ToUpperInvariant(),
        bool b => b ? 1L : 0L,
        DateTime dt => dt.ToString(DateFormat, System.Globalization.CultureInfo.InvariantCulture),
        decimal d => (double)d,
        _ => v,
    };
}
