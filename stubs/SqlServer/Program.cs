// Stand-in for Microsoft SQL Server: listens on 127.0.0.1 and serves each TDS connection.
using System.Net;
using System.Net.Sockets;

namespace SqlServerStandIn;

public static class Program
{
    public static int Main(string[] args)
    {
        int port = args.Length > 0 ? int.Parse(args[0]) : 1433;
        string dataDir = Path.GetFullPath(args.Length > 1 ? args[1] : "data");
        Directory.CreateDirectory(dataDir);
        // Only the loopback address is bound here, whereas a SQL Server instance can also take
        // remote TCP connections.
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"listening on 127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new TdsSession(client, dataDir).Run()) { IsBackground = true }.Start();
        }
    }
}
