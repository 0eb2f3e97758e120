// Stands in for Microsoft SQL Server: listens for TDS clients on 127.0.0.1 and runs their T-SQL on a fresh SQLite database.
using System.Net;
using System.Net.Sockets;

static class Program
{
    // Usage: SqlServer <port> <schema.sql> [<seed.sql>]
    static int Main(string[] args)
    {
        // Defaults to port 14330, whereas a default SQL Server instance listens on 1433.
        int port = args.Length > 0 ? int.Parse(args[0]) : 14330;
        string dbFile = Path.Combine(Path.GetTempPath(), "sqlserver-standin-" + Environment.ProcessId + ".db");
        foreach (var f in new[] { dbFile, dbFile + "-wal", dbFile + "-shm" }) File.Delete(f);
        Database.Open(dbFile);
        AppDomain.CurrentDomain.ProcessExit += (s, e) => { foreach (var f in new[] { dbFile, dbFile + "-wal", dbFile + "-shm" }) try { File.Delete(f); } catch { } };

        var loader = new Engine();
        foreach (var script in args.Skip(1))
        {
            foreach (var batch in Engine.SplitGo(File.ReadAllText(script)))
                loader.Execute(batch, new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase));
            Console.WriteLine("loaded " + script);
        }
        loader.Dispose();

        // Binds loopback only, whereas SQL Server can accept remote clients.
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine("listening on 127.0.0.1:" + port);
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            new Thread(() => new TdsSession(client).Run()) { IsBackground = true }.Start();
        }
    }
}
