// SQL Server stand-in: a TDS server on 127.0.0.1 that keeps each database in a SQLite file (Microsoft.Data.Sqlite).
// Usage: SqlServerStandIn PORT DATAFOLDER [--schema DBNAME=script.sql]... [--exit-with PID]
// Each --schema runs its T-SQL script on the named database (creating it) when that database does not exist yet;
// several scripts for one database run in order.
// --exit-with stops the stand-in when that process (a test host) ends. SQLSTANDIN_TRACE=1 prints each request.
namespace SqlServerStandIn;

static class Program
{
    public static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") == "1";

    static int Main(string[] args)
    {
        if (args.Length < 2 || !int.TryParse(args[0], out var port))
        {
            Console.Error.WriteLine("usage: SqlServerStandIn PORT DATAFOLDER [--schema DBNAME=script.sql]... [--exit-with PID]");
            return 2;
        }
        var server = new Server(Path.GetFullPath(args[1]));
        var created = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        for (int i = 2; i < args.Length; i++)
        {
            if (args[i] == "--exit-with" && i + 1 < args.Length)
            {
                var parent = System.Diagnostics.Process.GetProcessById(int.Parse(args[++i]));
                new Thread(() => { parent.WaitForExit(); Environment.Exit(0); }) { IsBackground = true }.Start();
                continue;
            }
            if (args[i] != "--schema" || i + 1 >= args.Length) { Console.Error.WriteLine("unknown argument " + args[i]); return 2; }
            var spec = args[++i];
            int eq = spec.IndexOf('=');
            string db = spec[..eq], script = spec[(eq + 1)..];
            if (!created.Contains(db) && server.Get(db) != null) continue; // kept from an earlier run
            created.Add(db); // more scripts for the same database run after it
            server.RunScript(db, File.ReadAllText(script));
            Console.WriteLine($"created database {db} from {script}");
        }
        server.Listen(port);
        return 0;
    }
}
