// SQL Server stand-in: one client connection (login, batches, sp_executesql, transactions, query notifications).
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

sealed class SqlError : Exception
{
    public readonly int Number;
    public SqlError(int number, string message) : base(message) => Number = number;
}

sealed class Param
{
    public string Name;          // without '@'
    public SqlColumnType Type;
    public object Value;         // .NET value, null for NULL
    public bool Output, Default;
}

sealed class Session
{
    readonly Server _server;
    readonly TcpClient _client;
    TdsStream _tds;
    Database _db;
    SqliteConnection _cn;
    bool _inTransaction;
    long _transactionId;
    object _identity = DBNull.Value;
    long _rowCount;
    readonly List<(string table, string info)> _pendingChanges = new();
    string _notifyKey, _notifyOptions;
    static long s_transactions;

    public Session(Server server, TcpClient client) { _server = server; _client = client; }

    public void Run()
    {
        try
        {
            _tds = new TdsStream(_client.GetStream());
            while (true)
            {
                var msg = _tds.Read();
                if (msg == null) break;
                var w = new TdsWriter();
                if ((msg.Status & 0x18) != 0) Reset(w, keepTransaction: (msg.Status & 0x08) == 0);
                bool close = false;
                try
                {
                    switch (msg.Type)
                    {
                        case TdsStream.PreLogin: _tds.Write(TdsStream.TabularResult, PreLoginResponse()); continue;
                        case TdsStream.Login7: close = !Login(msg.Data, w); break;
                        case TdsStream.SqlBatch: Batch(msg.Data, w); break;
                        case TdsStream.Rpc: Rpc(msg.Data, w); break;
                        case TdsStream.TransactionManager: TransactionRequest(msg.Data, w); break;
                        // An attention is answered at once and nothing is cancelled, since each
                        // request has already run to completion before the next read; SQL Server
                        // stops the request that is running.
                        case TdsStream.Attention: w.Done(0xFD, TdsWriter.DoneAttention, 0, 0); break;
                        default: throw new SqlError(50000, "Unsupported request type " + msg.Type);
                    }
                }
                catch (Exception ex) when (ex is not IOException and not SocketException)
                {
                    // a request the stand-in cannot read or run still gets an answer the client can raise
                    w = new TdsWriter();
                    var (number, text) = ex switch { SqlError e => (e.Number, e.Message), SqliteException e => MapError(e), _ => (50000, ex.Message) };
                    w.Message(true, number, 1, 16, text);
                    w.Done(0xFD, TdsWriter.DoneError, 0, 0);
                }
                _tds.Write(TdsStream.TabularResult, w.ToArray());
                if (close) break;
            }
        }
        catch (Exception ex) when (ex is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception ex) { Console.Error.WriteLine("session failed: " + ex); }
        finally
        {
            try { if (_inTransaction) Exec("ROLLBACK"); } catch { }
            _cn?.Dispose();
            _client.Dispose();
        }
    }

    /// <summary>A pooled connection is reused: an open transaction rolls back, as on SQL Server.</summary>
    void Reset(TdsWriter w, bool keepTransaction)
    {
        if (_inTransaction && !keepTransaction) { Exec("ROLLBACK"); _inTransaction = false; _pendingChanges.Clear(); }
        _identity = DBNull.Value;
        w.EnvChange(18, Array.Empty<byte>(), Array.Empty<byte>());
    }

    static byte[] PreLoginResponse()
    {
        // VERSION (6 bytes), ENCRYPTION = not supported, INSTOPT, MARS off
        var options = new (byte token, byte[] data)[] { (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (4, new byte[] { 0 }) };
        var ms = new MemoryStream();
        int offset = options.Length * 5 + 1;
        foreach (var (token, data) in options)
        {
            ms.WriteByte(token); ms.WriteByte((byte)(offset >> 8)); ms.WriteByte((byte)offset); ms.WriteByte(0); ms.WriteByte((byte)data.Length);
            offset += data.Length;
        }
        ms.WriteByte(0xFF);
        foreach (var (_, data) in options) ms.Write(data);
        return ms.ToArray();
    }

    /// <summary>
    /// Any user name is accepted without a password check as long as the database exists, whereas
    /// SQL Server authenticates the login; only a missing database makes the login fail here.
    /// </summary>
    bool Login(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data);
        string Field(int at)
        {
            r.Pos = at; int off = r.UShort(), len = r.UShort();
            return Encoding.Unicode.GetString(data, off, len * 2);
        }
        r.Pos = 8;
        int packetSize = (int)r.UInt();
        string user = Field(40), database = Field(68);
        if (string.IsNullOrEmpty(database)) database = "master";
        _db = _server.Get(database);
        if (_db == null)
        {
            w.Message(true, 4060, 1, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.");
            w.Message(true, 18456, 1, 14, $"Login failed for user '{user}'.");
            w.Done(0xFD, TdsWriter.DoneError, 0, 0);
            return false;
        }
        _cn = _db.Open();
        if (packetSize >= 512 && packetSize <= 32767) _tds.PacketSize = packetSize;
        w.EnvChange(1, _db.Name, "master");
        w.Message(false, 5701, 2, 0, $"Changed database context to '{_db.Name}'.");
        w.EnvChange(7, TdsWriter.Collation, Array.Empty<byte>());
        w.EnvChange(4, _tds.PacketSize.ToString(), "4096");
        w.Token(0xAD, t =>
        {
            t.Byte(1); t.Bytes(new byte[] { 0x74, 0, 0, 4 }); t.BVarChar("Microsoft SQL Server"); t.Bytes(new byte[] { 15, 0, 0x07, 0xD0 });
        });
        w.Done(0xFD, 0, 0, 0);
        return true;
    }

    /// <summary>ALL_HEADERS: remembers a query notification request for the statements that follow.</summary>
    void Headers(TdsReader r)
    {
        _notifyKey = _notifyOptions = null;
        int start = r.Pos;
        int total = r.Int();
        while (r.Pos < start + total)
        {
            int hstart = r.Pos;
            int len = r.Int();
            int type = r.UShort();
            if (type == 1) { _notifyKey = r.Unicode(r.UShort() / 2); _notifyOptions = r.Unicode(r.UShort() / 2); }
            r.Pos = hstart + len;
        }
        r.Pos = start + total;
    }

    void Batch(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data);
        Headers(r);
        var text = Encoding.Unicode.GetString(data, r.Pos, data.Length - r.Pos);
        Execute(text, new Dictionary<string, Param>(StringComparer.OrdinalIgnoreCase), w, rpc: false);
    }

    void Rpc(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data);
        Headers(r);
        int nameLen = r.UShort();
        string proc = nameLen == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "?") : r.Unicode(nameLen);
        r.UShort(); // option flags
        var list = new List<Param>();
        while (!r.End && r.Pos < data.Length)
        {
            var name = r.BVarChar();
            byte status = r.Byte();
            var p = ReadParam(r);
            p.Name = name.TrimStart('@');
            p.Output = (status & 1) != 0;
            p.Default = (status & 2) != 0;
            list.Add(p);
        }
        // Only sp_executesql is run here; any other procedure name, and any procedure id other
        // than 10, gets error 2812, whereas SQL Server runs the other system procedures and stored
        // procedures.
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || list.Count == 0)
        {
            w.Message(true, 2812, 62, 16, $"Could not find stored procedure '{proc}'.");
            w.Done(0xFE, TdsWriter.DoneError, 0, 0);
            return;
        }
        var ps = new Dictionary<string, Param>(StringComparer.OrdinalIgnoreCase);
        foreach (var p in list.Skip(2)) ps[p.Name] = p;
        Execute(Convert.ToString(list[0].Value), ps, w, rpc: true);
    }

    /// <summary>Reads TYPE_INFO and the value of one RPC parameter.</summary>
    static Param ReadParam(TdsReader r)
    {
        byte type = r.Byte();
        var p = new Param();
        switch (type)
        {
            case 0x24: { r.Byte(); int len = r.Byte(); p.Type = new SqlColumnType { Name = "uniqueidentifier" }; p.Value = len == 0 ? null : new Guid(r.Bytes(16)); break; }
            case 0x26:
                {
                    int max = r.Byte(), len = r.Byte();
                    p.Type = new SqlColumnType { Name = max switch { 1 => "tinyint", 2 => "smallint", 4 => "int", _ => "bigint" } };
                    p.Value = len switch { 0 => null, 1 => (object)r.Byte(), 2 => (short)r.UShort(), 4 => r.Int(), _ => r.Long() };
                    break;
                }
            case 0x68: { r.Byte(); int len = r.Byte(); p.Type = new SqlColumnType { Name = "bit" }; p.Value = len == 0 ? null : r.Byte() != 0; break; }
            case 0x6A: case 0x6C:
                {
                    r.Byte(); byte prec = r.Byte(), scale = r.Byte();
                    p.Type = new SqlColumnType { Name = "decimal", Precision = prec, Scale = scale };
                    int len = r.Byte();
                    if (len == 0) break;
                    bool positive = r.Byte() == 1;
                    var parts = new int[4];
                    for (int i = 0; i < (len - 1) / 4; i++) parts[i] = r.Int();
                    p.Value = new System.Data.SqlTypes.SqlDecimal(prec, scale, positive, parts).Value;
                    break;
                }
            case 0x6D:
                {
                    r.Byte(); int len = r.Byte();
                    p.Type = new SqlColumnType { Name = "float" };
                    p.Value = len switch { 0 => null, 4 => (object)(double)BitConverter.Int32BitsToSingle(r.Int()), _ => BitConverter.Int64BitsToDouble(r.Long()) };
                    break;
                }
            case 0x6E:
                {
                    r.Byte(); int len = r.Byte();
                    p.Type = new SqlColumnType { Name = "decimal", Precision = 19, Scale = 4 };
                    if (len == 8) { long hi = r.Int(); long lo = r.UInt(); p.Value = ((hi << 32) | lo) / 10000m; }
                    else if (len == 4) p.Value = r.Int() / 10000m;
                    break;
                }
            case 0x6F:
                {
                    r.Byte(); int len = r.Byte();
                    p.Type = new SqlColumnType { Name = "datetime" };
                    if (len == 8) { int days = r.Int(); uint ticks = r.UInt(); p.Value = new DateTime(1900, 1, 1).AddDays(days).AddTicks((long)Math.Round(ticks * 100000L / 3.0)); }
                    else if (len == 4) { int days = r.UShort(); int mins = r.UShort(); p.Value = new DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins); }
                    break;
                }
            case 0x28: case 0x29: case 0x2A: case 0x2B:
                {
                    byte scale = type == 0x28 ? (byte)0 : r.Byte();
                    int len = r.Byte();
                    p.Type = new SqlColumnType { Name = "datetime" };
                    if (len == 0) break;
                    long time = 0;
                    int timeLen = type == 0x28 ? 0 : scale <= 2 ? 3 : scale <= 4 ? 4 : 5;
                    for (int i = 0; i < timeLen; i++) time |= (long)r.Byte() << (8 * i);
                    int days = r.Byte() | r.Byte() << 8 | r.Byte() << 16;
                    var dt = DateTime.MinValue.AddDays(days).AddTicks(time * (long)Math.Pow(10, 7 - scale));
                    if (type == 0x2B) r.UShort();
                    p.Value = dt;
                    break;
                }
            case 0xE7: case 0xA7: case 0xEF: case 0xAF:
                {
                    int max = r.UShort(); r.Bytes(5);
                    bool unicode = type is 0xE7 or 0xEF;
                    p.Type = new SqlColumnType { Name = "nvarchar" };
                    byte[] bytes;
                    if (max == 0xFFFF) bytes = r.Plp();
                    else { int len = r.UShort(); bytes = len == 0xFFFF ? null : r.Bytes(len); }
                    p.Value = bytes == null ? null : unicode ? Encoding.Unicode.GetString(bytes) : Encoding.Latin1.GetString(bytes);
                    break;
                }
            case 0x63: case 0x23:
                {
                    r.Int(); r.Bytes(5);
                    int len = r.Int();
                    p.Type = new SqlColumnType { Name = "nvarchar" };
                    if (len != -1) p.Value = type == 0x63 ? r.Unicode(len / 2) : Encoding.Latin1.GetString(r.Bytes(len));
                    break;
                }
            case 0xA5: case 0xAD:
                {
                    int max = r.UShort();
                    p.Type = new SqlColumnType { Name = "varbinary" };
                    if (max == 0xFFFF) p.Value = r.Plp();
                    else { int len = r.UShort(); p.Value = len == 0xFFFF ? null : r.Bytes(len); }
                    break;
                }
            case 0xF1:
                {
                    if (r.Byte() != 0) { r.BVarChar(); r.BVarChar(); r.UsVarChar(); }
                    p.Type = new SqlColumnType { Name = "xml" };
                    var bytes = r.Plp();
                    p.Value = bytes == null ? null : Encoding.Unicode.GetString(bytes).TrimStart('\uFEFF');
                    break;
                }
            default: throw new SqlError(8016, $"The incoming RPC request has a parameter of unsupported type 0x{type:X2}.");
        }
        return p;
    }

    void TransactionRequest(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data);
        Headers(r);
        int request = r.UShort();
        var old = BitConverter.GetBytes(_transactionId);
        switch (request)
        {
            case 5: // begin
                Begin(w);
                break;
            case 7: // commit
                {
                    r.BVarChar(); byte flags = r.Byte();
                    if (_inTransaction) { Exec("COMMIT"); _inTransaction = false; Flush(); }
                    w.EnvChange(9, Array.Empty<byte>(), old);
                    if ((flags & 1) != 0) Begin(w);
                    break;
                }
            case 8: // rollback
                {
                    var name = r.BVarChar(); byte flags = r.Byte();
                    if (name.Length > 0) { Exec($"ROLLBACK TO \"{name}\""); break; }
                    if (_inTransaction) { Exec("ROLLBACK"); _inTransaction = false; _pendingChanges.Clear(); }
                    w.EnvChange(10, Array.Empty<byte>(), old);
                    if ((flags & 1) != 0) Begin(w);
                    break;
                }
            case 9: // save
                Exec($"SAVEPOINT \"{r.BVarChar()}\"");
                break;
            default:
                w.Message(true, 50000, 1, 16, "Unsupported transaction request " + request);
                w.Done(0xFD, TdsWriter.DoneError, 0, 0);
                return;
        }
        w.Done(0xFD, 0, 0, 0);
    }

    void Begin(TdsWriter w)
    {
        if (!_inTransaction) { Exec("BEGIN IMMEDIATE"); _inTransaction = true; }
        _transactionId = Interlocked.Increment(ref s_transactions);
        w.EnvChange(8, BitConverter.GetBytes(_transactionId), Array.Empty<byte>());
    }

    /// <summary>Committed changes reach the subscriptions.</summary>
    void Flush()
    {
        foreach (var g in _pendingChanges.GroupBy(c => c.info)) _server.Broker.Changed(_db.Name, g.Select(c => c.table), g.Key);
        _pendingChanges.Clear();
    }

    void Exec(string sql)
    {
        using var c = _cn.CreateCommand();
        c.CommandText = sql;
        c.ExecuteNonQuery();
    }

    static readonly Regex WaitFor = new(@"WAITFOR\s*\(\s*RECEIVE\b.*?\bfrom\s+(\[[^\]]+\]|\S+?)\s*\)\s*,\s*TIMEOUT\s+(@\w+|\d+)", RegexOptions.IgnoreCase | RegexOptions.Singleline);
    static readonly Regex BrokerSetup = new(@"\b(CREATE\s+(PROCEDURE|QUEUE|SERVICE)|DROP\s+(PROCEDURE|QUEUE|SERVICE)|BEGIN\s+DIALOG|END\s+CONVERSATION)\b", RegexOptions.IgnoreCase);

    void Execute(string text, Dictionary<string, Param> ps, TdsWriter w, bool rpc)
    {
        byte doneToken = rpc ? (byte)0xFF : (byte)0xFD;
        if (Program.Trace) Console.WriteLine($"[{_db?.Name}] {(rpc ? "rpc" : "batch")}{(_notifyKey != null ? " notify=" + _notifyKey + " " + _notifyOptions : "")}: {text}");
        try
        {
            if (BrokerRequest(text, ps, w, doneToken)) { }
            else
            {
                var statements = TSql.Split(TSql.Tokenize(text));
                for (int i = 0; i < statements.Count; i++)
                {
                    bool last = i == statements.Count - 1;
                    RunStatement(statements[i], ps, w, doneToken, (ushort)(!last || rpc ? TdsWriter.DoneMore : 0));
                }
                if (statements.Count == 0 && !rpc) w.Done(0xFD, 0, 0, 0);
            }
        }
        catch (Exception ex)
        {
            var (number, message) = ex switch { SqlError e => (e.Number, e.Message), SqliteException e => MapError(e), _ => (50000, ex.Message) };
            w.Message(true, number, 1, 16, message);
            w.Done(rpc ? (byte)0xFE : (byte)0xFD, TdsWriter.DoneError, 0, 0);
            return;
        }
        if (!rpc) return;
        // The return status is always 0, whatever the statements did.
        w.Byte(0x79); w.Int(0); // RETURNSTATUS
        ushort ordinal = 2;
        foreach (var p in ps.Values)
        {
            ordinal++;
            if (!p.Output) continue;
            w.Byte(0xAC); w.UShort(ordinal); w.BVarChar("@" + p.Name); w.Byte(1); w.UInt(0); w.UShort(1);
            p.Type.WriteTypeInfo(w);
            p.Type.WriteValue(w, p.Value);
        }
        w.Done(0xFE, 0, 0, 0);
    }

    /// <summary>What SqlDependency.Start and its listener send: the broker check, queue/service setup, WAITFOR(RECEIVE).</summary>
    bool BrokerRequest(string text, Dictionary<string, Param> ps, TdsWriter w, byte doneToken)
    {
        // The broker check always answers one row with true, whatever the query selects and for
        // every database, whereas SQL Server reports each database's real setting.
        if (text.Contains("is_broker_enabled", StringComparison.OrdinalIgnoreCase))
        {
            var bit = new SqlColumnType { Name = "bit" };
            WriteResult(w, new[] { ("is_broker_enabled", bit) }, new List<object[]> { new object[] { true } }, doneToken, 0);
            return true;
        }
        var wait = WaitFor.Match(text);
        if (wait.Success)
        {
            string queue = wait.Groups[1].Value.Trim('[', ']');
            string t = wait.Groups[2].Value;
            int timeout = t.StartsWith("@") ? Convert.ToInt32(ps.TryGetValue(t[1..], out var tp) ? tp.Value ?? 0 : 0) : int.Parse(t);
            bool attention = false;
            var msg = _server.Broker.Receive(queue, timeout, () => attention = attention || _tds.DataAvailable);
            if (attention)
            {
                _tds.Read(); // the client cancelled the wait
                w.Done(0xFD, TdsWriter.DoneAttention, 0, 0);
                return true;
            }
            var cols = new[] { ("message_type_name", new SqlColumnType { Name = "nvarchar" }), ("conversation_handle", new SqlColumnType { Name = "uniqueidentifier" }), ("message_body", new SqlColumnType { Name = "xml" }) };
            var rows = new List<object[]>();
            if (msg != null) rows.Add(new object[] { msg.Type, msg.Conversation, msg.Body });
            WriteResult(w, cols, rows, doneToken, 0);
            return true;
        }
        if (BrokerSetup.IsMatch(text))
        {
            // Queue, service and procedure setup, dialog and end-conversation statements are
            // acknowledged without creating or dropping anything, and every uniqueidentifier
            // output parameter gets a new Guid; SQL Server would carry out these statements.
            foreach (var p in ps.Values.Where(p => p.Output && p.Type.Name == "uniqueidentifier")) p.Value = Guid.NewGuid();
            w.Done(doneToken, 0, 0xC1, 0);
            return true;
        }
        return false;
    }

    void RunStatement(List<Token> toks, Dictionary<string, Param> ps, TdsWriter w, byte doneToken, ushort more)
    {
        var first = toks[0].Text.ToUpperInvariant();
        string Word(int i) => i < toks.Count ? toks[i].Text.ToUpperInvariant() : "";
        // statements SQLite has no part in
        if (first is "SET" or "USE" or "PRINT" or "DECLARE" || (first == "BEGIN" && Word(1) == "CONVERSATION"))
        {
            // SET, USE, PRINT and DECLARE do nothing here, so USE leaves the database unchanged
            // and PRINT sends no message, unlike SQL Server.
            w.Done(doneToken, more, 0, 0);
            return;
        }
        if ((first == "BEGIN" && Word(1).StartsWith("TRAN")) || first is "COMMIT" or "ROLLBACK")
        {
            // Transactions do not nest here: a second BEGIN TRAN is ignored and the first COMMIT
            // or ROLLBACK ends the whole transaction, whereas SQL Server counts @@TRANCOUNT and
            // only the outermost COMMIT commits.
            if (first == "BEGIN") { if (!_inTransaction) { Exec("BEGIN IMMEDIATE"); _inTransaction = true; } }
            else if (_inTransaction) { Exec(first); _inTransaction = false; if (first == "COMMIT") Flush(); else _pendingChanges.Clear(); }
            w.Done(doneToken, more, 0, 0);
            return;
        }
        if (first == "CREATE" && Word(1) == "DATABASE")
        {
            _server.Get(toks[2].Text, create: true);
            w.Done(doneToken, more, 0, 0);
            return;
        }
        if (first is "CREATE" or "DROP" or "ALTER")
        {
            var ddl = Server.Translate(_db, toks);
            if (ddl != null) Exec(ddl);
            _db.Refresh(_cn);
            w.Done(doneToken, more, 0, 0);
            return;
        }
        var st = TSql.Translate(toks, _db.TextColumns.Contains, name => ps.TryGetValue(name, out var tp) && tp.Type.Name is "nvarchar" or "xml");
        using var cmd = _cn.CreateCommand();
        cmd.CommandText = st.Sql;
        foreach (var name in st.Params.Distinct(StringComparer.OrdinalIgnoreCase))
        {
            object value;
            if (name == "__identity") value = _identity;
            else if (name == "__rowcount") value = _rowCount;
            else if (ps.TryGetValue(name, out var p) && !p.Default) value = Values.ToStorage(p.Value);
            else if (p != null) throw new SqlError(8178, $"The parameterized query expects the parameter '@{name}', which was not supplied.");
            else throw new SqlError(137, $"Must declare the scalar variable \"@{name}\".");
            cmd.Parameters.AddWithValue("@" + name, value);
        }
        if (st.Verb is "SELECT" or "WITH")
        {
            using var reader = cmd.ExecuteReader();
            var rows = new List<object[]>();
            while (reader.Read())
            {
                var row = new object[reader.FieldCount];
                reader.GetValues(row);
                rows.Add(row);
            }
            var cols = new (string, SqlColumnType)[reader.FieldCount];
            for (int i = 0; i < cols.Length; i++)
            {
                string name = reader.GetName(i), decl = reader.GetDataTypeName(i);
                SqlColumnType type;
                if (name == "@__identity") { name = ""; type = new SqlColumnType { Name = "decimal", Precision = 38, Scale = 0 }; }
                else if (decl is "INTEGER" or "REAL" or "TEXT" or "BLOB" or "") type = SqlColumnType.FromValues(rows.Select(r => r[i]));
                else type = SqlColumnType.FromDeclared(decl);
                if (name.Contains('(') || name.StartsWith("@")) name = "";
                cols[i] = (name, type);
            }
            WriteResult(w, cols, rows, doneToken, more);
            _rowCount = rows.Count;
            if (_notifyKey != null) _server.Broker.Subscribe(_db.Name, st.Tables, _notifyKey, _notifyOptions, st.Notifiable);
            return;
        }
        int changed = cmd.ExecuteNonQuery();
        _rowCount = changed;
        if (st.Verb == "INSERT")
        {
            if (st.Target != null && _db.IdentityTables.Contains(st.Target))
            {
                using var c = _cn.CreateCommand();
                c.CommandText = "SELECT last_insert_rowid()";
                _identity = c.ExecuteScalar();
            }
            else _identity = DBNull.Value;
        }
        if (st.Verb is "INSERT" or "UPDATE" or "DELETE" && changed > 0 && st.Target != null)
        {
            _pendingChanges.Add((st.Target, st.Verb.ToLowerInvariant()));
            if (!_inTransaction) Flush();
        }
        w.Done(doneToken, (ushort)(more | TdsWriter.DoneCount), (ushort)(st.Verb switch { "INSERT" => 0xC3, "UPDATE" => 0xC5, "DELETE" => 0xC4, _ => 0 }), changed);
    }

    static void WriteResult(TdsWriter response, IList<(string name, SqlColumnType type)> cols, List<object[]> rows, byte doneToken, ushort more)
    {
        var w = new TdsWriter(); // whole or not at all: a value that does not convert leaves only the error
        w.Byte(0x81); w.UShort(cols.Count);
        foreach (var (name, type) in cols)
        {
            w.UInt(0); w.UShort(0x09); type.WriteTypeInfo(w); w.BVarChar(name);
        }
        foreach (var row in rows)
        {
            w.Byte(0xD1);
            for (int i = 0; i < cols.Count; i++) cols[i].type.WriteValue(w, row[i]);
        }
        w.Done(doneToken, (ushort)(more | TdsWriter.DoneCount), 0xC1, rows.Count);
        response.Bytes(w.ToArray());
    }

    static (int, string) MapError(SqliteException e)
    {
        var m = e.Message;
        Match x;
        if ((x = Regex.Match(m, @"no such table: (?:\w+\.)?(\w+)")).Success) return (208, $"Invalid object name '{x.Groups[1].Value}'.");
        if ((x = Regex.Match(m, @"no such column: ([\w.]+)")).Success) return (207, $"Invalid column name '{x.Groups[1].Value.Split('.').Last()}'.");
        if ((x = Regex.Match(m, @"NOT NULL constraint failed: (\w+)\.(\w+)")).Success)
            return (515, $"Cannot insert the value NULL into column '{x.Groups[2].Value}', table '{x.Groups[1].Value}'; column does not allow nulls. INSERT fails.");
        // Every UNIQUE failure is reported as error 2627 on a primary key named after the table,
        // even when a unique index failed, whereas SQL Server names the actual constraint and uses
        // 2601 for unique indexes.
        if ((x = Regex.Match(m, @"UNIQUE constraint failed: (\w+)\.")).Success)
            return (2627, $"Violation of PRIMARY KEY constraint 'PK_{x.Groups[1].Value}'. Cannot insert duplicate key in object 'dbo.{x.Groups[1].Value}'.");
        if (m.Contains("syntax error")) return (102, "Incorrect syntax: " + m);
        if (m.Contains("database is locked")) return (1205, "Transaction was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.");
        return (50000, m);
    }
}
