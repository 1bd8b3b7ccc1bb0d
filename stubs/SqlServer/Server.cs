// SQL Server stand-in: the databases (one SQLite file each), the listener, and query notifications (service broker queues).
using System.Net;
using System.Net.Sockets;
using System.Security;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

/// <summary>One database: its SQLite file and what the translator must know of its tables.</summary>
sealed class Database
{
    public string Name, Path;
    public HashSet<string> IdentityTables = new(StringComparer.OrdinalIgnoreCase);
    public HashSet<string> TextColumns = new(StringComparer.OrdinalIgnoreCase);
    public readonly object SchemaLock = new();

    public SqliteConnection Open()
    {
        var cn = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = Path, Pooling = false }.ToString());
        cn.Open();
        using (var c = cn.CreateCommand()) { c.CommandText = "PRAGMA journal_mode=WAL; PRAGMA busy_timeout=15000;"; c.ExecuteNonQuery(); }
        cn.CreateFunction("NEWID", () => Guid.NewGuid().ToString("D").ToUpperInvariant(), isDeterministic: false);
        // SQL Server's default collation: case-insensitive, accent-sensitive, trailing spaces ignored
        cn.CreateCollation("CI_AS", (a, b) => Compare.Compare(a.TrimEnd(' '), b.TrimEnd(' '), System.Globalization.CompareOptions.IgnoreCase));
        // T-SQL's LIKE: % _ [set] [^set], case-insensitive
        cn.CreateFunction("like", (string pattern, object value) => Like(pattern, value), isDeterministic: true);
        cn.CreateFunction("like", (string pattern, object value, string escape) => Like(pattern, value, escape), isDeterministic: true);
        return cn;
    }

    static readonly System.Globalization.CompareInfo Compare = System.Globalization.CultureInfo.InvariantCulture.CompareInfo;
    static readonly System.Collections.Concurrent.ConcurrentDictionary<(string, string), System.Text.RegularExpressions.Regex> LikeCache = new();

    static bool? Like(string pattern, object value, string escape = null)
    {
        if (pattern == null || value == null || value is DBNull) return null;
        var regex = LikeCache.GetOrAdd((pattern, escape), key =>
        {
            var (p, esc) = key;
            var sb = new System.Text.StringBuilder("^");
            for (int i = 0; i < p.Length; i++)
            {
                char c = p[i];
                // An ESCAPE argument that is not exactly one character is ignored here and the
                // pattern is matched without escapes, whereas SQL Server rejects such an escape
                // with an error.
                if (esc != null && esc.Length == 1 && c == esc[0] && i + 1 < p.Length) { sb.Append(System.Text.RegularExpressions.Regex.Escape(p[++i].ToString())); continue; }
                if (c == '%') sb.Append(".*");
                else if (c == '_') sb.Append('.');
                else if (c == '[' && p.IndexOf(']', i + 1) > i + 1)
                {
                    int end = p.IndexOf(']', i + 1);
                    var set = p.Substring(i + 1, end - i - 1);
                    bool not = set.StartsWith("^");
                    if (not) set = set[1..];
                    sb.Append('[').Append(not ? "^" : "").Append(set.Replace("\\", "\\\\").Replace("[", "\\[")).Append(']');
                    i = end;
                }
                else sb.Append(System.Text.RegularExpressions.Regex.Escape(c.ToString()));
            }
            return new System.Text.RegularExpressions.Regex(sb.Append("$").ToString(),
                System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.CultureInvariant | System.Text.RegularExpressions.RegexOptions.Singleline);
        });
        return regex.IsMatch(Values.ToText(value));
    }

    /// <summary>Reads the tables' identity columns and text columns after the schema changed.</summary>
    public void Refresh(SqliteConnection cn)
    {
        var identity = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        var text = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        var tables = new List<string>();
        using (var c = cn.CreateCommand())
        {
            c.CommandText = "SELECT name, sql FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'";
            using var r = c.ExecuteReader();
            while (r.Read())
            {
                tables.Add(r.GetString(0));
                if (r.GetString(1).Contains("AUTOINCREMENT", StringComparison.OrdinalIgnoreCase)) identity.Add(r.GetString(0));
            }
        }
        foreach (var t in tables)
        {
            using var c = cn.CreateCommand();
            c.CommandText = "SELECT name, type FROM pragma_table_info($t)";
            c.Parameters.AddWithValue("$t", t);
            using var r = c.ExecuteReader();
            while (r.Read())
                if (SqlColumnType.FromDeclared(r.GetString(1))?.Name is "nvarchar" or "xml") text.Add(r.GetString(0));
        }
        IdentityTables = identity;
        TextColumns = text;
    }
}

/// <summary>A query notification message waiting in a service broker queue.</summary>
sealed record BrokerMessage(string Type, Guid Conversation, string Body);

/// <summary>Subscriptions made by commands with a query notification request, and the queues they report to.</summary>
sealed class Broker
{
    sealed record Subscription(string Database, HashSet<string> Tables, string Key, string Service, int Id);
    readonly List<Subscription> _subs = new();
    readonly Dictionary<string, Queue<BrokerMessage>> _queues = new(StringComparer.OrdinalIgnoreCase);
    int _nextId;

    /// <summary>
    /// A query ran with a notification request. As on SQL Server, a query that notifications cannot watch
    /// (SELECT *, a table named without its schema) is answered at once with an "invalid" notification.
    /// </summary>
    public void Subscribe(string database, IEnumerable<string> tables, string key, string options, bool valid)
    {
        var service = System.Text.RegularExpressions.Regex.Match(options ?? "", @"service=""?([^;""]+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase).Groups[1].Value.Trim();
        var sub = new Subscription(database, new HashSet<string>(tables, StringComparer.OrdinalIgnoreCase), key, service, Interlocked.Increment(ref _nextId));
        lock (this)
        {
            if (valid) _subs.Add(sub);
            else Fire(sub, "subscribe", "statement", "invalid");
        }
    }

    /// <summary>Rows of these tables changed (committed): fire every subscription over them, once.</summary>
    public void Changed(string database, IEnumerable<string> tables, string info)
    {
        lock (this)
        {
            var hit = _subs.Where(s => s.Database.Equals(database, StringComparison.OrdinalIgnoreCase) && tables.Any(s.Tables.Contains)).ToList();
            foreach (var s in hit)
            {
                _subs.Remove(s);
                Fire(s, "change", "data", info);
            }
        }
    }

    void Fire(Subscription s, string type, string source, string info)
    {
        // In this stub database_id is always 5 and sid always 0x01, whatever the database, while
        // SQL Server writes the id of the actual database into the notification.
        var body = "<qn:QueryNotification xmlns:qn=\"http://schemas.microsoft.com/SQL/Notifications/QueryNotification\" id=\"" + s.Id +
                   "\" type=\"" + type + "\" source=\"" + source + "\" info=\"" + info + "\" database_id=\"5\" sid=\"0x01\"><qn:Message>" +
                   SecurityElement.Escape(s.Key) + "</qn:Message></qn:QueryNotification>";
        Queue(s.Service).Enqueue(new BrokerMessage("http://schemas.microsoft.com/SQL/Notifications/QueryNotification", Guid.NewGuid(), body));
        Monitor.PulseAll(this);
    }

    Queue<BrokerMessage> Queue(string name)
    {
        if (!_queues.TryGetValue(name, out var q)) _queues[name] = q = new Queue<BrokerMessage>();
        return q;
    }

    /// <summary>WAITFOR(RECEIVE TOP (1) ...): the next message of the queue, or null after the timeout or when cancelled.</summary>
    public BrokerMessage Receive(string queue, int timeoutMs, Func<bool> cancelled)
    {
        var until = DateTime.UtcNow.AddMilliseconds(timeoutMs);
        lock (this)
        {
            while (true)
            {
                var q = Queue(queue);
                if (q.Count > 0) return q.Dequeue();
                var left = until - DateTime.UtcNow;
                if (left <= TimeSpan.Zero || cancelled()) return null;
                Monitor.Wait(this, TimeSpan.FromMilliseconds(Math.Min(200, left.TotalMilliseconds)));
            }
        }
    }
}

sealed class Server
{
    public readonly string DataFolder;
    public readonly Broker Broker = new();
    readonly Dictionary<string, Database> _dbs = new(StringComparer.OrdinalIgnoreCase);

    public Server(string dataFolder) { DataFolder = dataFolder; Directory.CreateDirectory(dataFolder); }

    /// <summary>The database of this name, or null when its file does not exist (and create is false).</summary>
    public Database Get(string name, bool create = false)
    {
        if (string.IsNullOrEmpty(name)) name = "master";
        lock (_dbs)
        {
            if (_dbs.TryGetValue(name, out var db)) return db;
            var path = System.IO.Path.Combine(DataFolder, name + ".sqlite");
            if (!File.Exists(path) && !create && !name.Equals("master", StringComparison.OrdinalIgnoreCase)) return null;
            db = new Database { Name = name, Path = path };
            using (var cn = db.Open()) db.Refresh(cn);
            _dbs[name] = db;
            return db;
        }
    }

    /// <summary>Creates (or adds to) a database by running a T-SQL script against it.</summary>
    public void RunScript(string dbName, string script)
    {
        var db = Get(dbName, create: true);
        using var cn = db.Open();
        foreach (var batch in TSql.Batches(script))
            foreach (var toks in TSql.Split(TSql.Tokenize(batch)))
            {
                var sql = Translate(db, toks);
                if (sql == null) continue;
                using var c = cn.CreateCommand();
                c.CommandText = sql;
                c.ExecuteNonQuery();
                db.Refresh(cn);
            }
    }

    /// <summary>DDL and DML from a script; statements SQLite has no use for (SET, USE, PRINT...) give null.</summary>
    public static string Translate(Database db, List<Token> toks)
    {
        if (toks.Count == 0) return null;
        var first = toks[0].Text.ToUpperInvariant();
        // ALTER, GRANT, EXEC and EXECUTE statements in a script are dropped here without effect,
        // where SQL Server would run them.
        if (first is "SET" or "USE" or "PRINT" or "GO" or "ALTER" or "GRANT" or "EXEC" or "EXECUTE") return null;
        if (first == "CREATE" && toks.Count > 1 && toks[1].Is("TABLE")) return TSql.TranslateCreateTable(toks);
        if (first is "CREATE" or "DROP") return TSql.TranslateDdl(toks);
        return TSql.Translate(toks, db.TextColumns.Contains).Sql;
    }

    public void Listen(int port)
    {
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1,{port}, data in {DataFolder}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            new Thread(() => new Session(this, client).Run()) { IsBackground = true }.Start();
        }
    }
}
