// Stand-in for Microsoft SQL Server: listens on 127.0.0.1 (port 1433 unless given) and keeps each
// database as a SQLite file in the data folder given on the command line.
//   dotnet SqlServer.dll <datadir> [port]
using System.Net;
using System.Net.Sockets;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

static class Program
{
    static int Main(string[] args)
    {
        if (args.Length < 1)
        {
            Console.Error.WriteLine("usage: SqlServer <datadir> [port]");
            return 2;
        }
        int port = args.Length > 1 ? int.Parse(args[1]) : 1433;
        var server = new Server(Path.GetFullPath(args[0]));
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}, data in {server.DataDir}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            var t = new Thread(() => new Session(server, client).Run()) { IsBackground = true };
            t.Start();
        }
    }
}

// The server: its databases (one SQLite file each) and the sessions that use them.
sealed class Server
{
    public readonly string DataDir;
    readonly object _lock = new object();
    readonly List<Session> _sessions = new List<Session>();

    public Server(string dataDir)
    {
        DataDir = dataDir;
        Directory.CreateDirectory(dataDir);
        if (!Exists("master")) CreateDatabase("master");
    }

    public string PathOf(string db) => Path.Combine(DataDir, db.ToLowerInvariant() + ".mdf.sqlite");

    public bool Exists(string db) => File.Exists(PathOf(db));

    // db_id: the position of the database among the files, master first.
    public object DbId(string db)
    {
        if (!Exists(db)) return null;
        if (db.Equals("master", StringComparison.OrdinalIgnoreCase)) return 1L;
        var names = Directory.GetFiles(DataDir, "*.mdf.sqlite").Select(f => Path.GetFileName(f)).OrderBy(f => f, StringComparer.Ordinal).ToList();
        return (long)(names.IndexOf(Path.GetFileName(PathOf(db))) + 5);
    }

    public List<string> DatabaseNames() =>
        Directory.GetFiles(DataDir, "*.mdf.sqlite").Select(f => Path.GetFileName(f)[..^".mdf.sqlite".Length]).OrderBy(f => f, StringComparer.Ordinal).ToList();

    public void CreateDatabase(string db)
    {
        using var c = new SqliteConnection($"Data Source={PathOf(db)};Mode=ReadWriteCreate;Pooling=False");
        c.Open();
        using var cmd = c.CreateCommand();
        cmd.CommandText = "PRAGMA journal_mode=WAL; CREATE TABLE IF NOT EXISTS __procs (name TEXT PRIMARY KEY COLLATE NOCASE, params TEXT, body TEXT)";
        cmd.ExecuteNonQuery();
    }

    public void Register(Session s) { lock (_lock) _sessions.Add(s); }
    public void Unregister(Session s) { lock (_lock) _sessions.Remove(s); }

    // Closes what other sessions hold open on a database before its file goes away or is replaced.
    public void Release(string db, Session except)
    {
        List<Session> all;
        lock (_lock) all = _sessions.ToList();
        foreach (var s in all)
            if (s != except) s.ReleaseDatabase(db);
    }

    public void DeleteFiles(string db)
    {
        foreach (var suffix in new[] { "", "-wal", "-shm", "-journal" })
            if (File.Exists(PathOf(db) + suffix)) File.Delete(PathOf(db) + suffix);
    }
}
