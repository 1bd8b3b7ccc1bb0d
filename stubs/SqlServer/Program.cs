// SQL Server stand-in: a TDS server on 127.0.0.1 that keeps each database in a SQLite file (Microsoft.Data.Sqlite).
// Usage: SqlServerStandIn PORT DATAFOLDER [--schema DBNAME=script.sql]...
// Each --schema runs its T-SQL script on the named database (creating it) when that database did not exist before this run.
namespace SqlServerStandIn;

static class Program
{
    public static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") == "1";

    static int Main(string[] args)
    {
        if (args.Length < 2 || !int.TryParse(args[0], out var port))
        {
            Console.Error.WriteLine("usage: SqlServerStandIn PORT DATAFOLDER [--schema DBNAME=script.sql]...");
            return 2;
        }
        var server = new Server(Path.GetFullPath(args[1]));
        var created = new HashSet<string>(StringComparer.OrdinalIgnoreCase); // a database may take several scripts
        for (int i = 2; i < args.Length; i++)
        {
            if (args[i] != "--schema" || i + 1 >= args.Length) { Console.Error.WriteLine("unknown argument " + args[i]); return 2; }
            var spec = args[++i];
            int eq = spec.IndexOf('=');
            string db = spec[..eq], script = spec[(eq + 1)..];
            if (server.Get(db) != null && !created.Contains(db)) continue; // kept from an earlier run
            server.RunScript(db, File.ReadAllText(script));
            created.Add(db);
            Console.WriteLine($"created database {db} from {script}");
        }
        server.Listen(port);
        return 0;
    }
}
