// Stand-in for Microsoft SQL Server: a small TDS (MS-TDS 7.4) server on 127.0.0.1 that hands each
// login and each request on to MariaDB. It takes what System.Data.SqlClient (Mono's) sends:
// PRELOGIN (answered "encryption not supported"), LOGIN7 (user, password and database go to MariaDB
// as they are), SQL batches (T-SQL rewritten into MariaDB's dialect, see TSql.cs) and RPC requests
// (stored procedures become CALL, sp_executesql runs its text with the parameters bound).
// Usage: sqlserver [--port 1433] [--mysql "Server=127.0.0.1;Port=3306"]
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace SqlServerStandIn;

public static class Program
{
    public static string MySqlBase = "Server=127.0.0.1;Port=3306";

    public static async Task Main(string[] args)
    {
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance);
        int port = int.TryParse(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), out var p) ? p : 1433;
        for (int i = 0; i + 1 < args.Length; i++)
        {
            if (args[i] == "--port") port = int.Parse(args[++i]);
            else if (args[i] == "--mysql") MySqlBase = args[++i];
        }
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"sqlserver stand-in listening on 127.0.0.1:{port}, MariaDB at {MySqlBase}");
        while (true)
        {
            var client = await listener.AcceptTcpClientAsync();
            _ = Task.Run(async () =>
            {
                using (client)
                {
                    try { await new Session(client.GetStream()).Run(); }
                    catch (Exception e) when (e is IOException || e is EndOfStreamException || e is SocketException) { }
                    catch (Exception e) { Console.WriteLine("session: " + e); }
                }
            });
        }
    }
}
