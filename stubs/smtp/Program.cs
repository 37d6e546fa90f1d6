// Stand-in for a mail server (SMTP, RFC 5321) on 127.0.0.1: takes EHLO/HELO, AUTH LOGIN/PLAIN (any
// account is accepted), STARTTLS (SmtpClient.EnableSsl = True asks for it; the certificate is
// self-signed, made at the first start and kept beside the mail folder as smtp-cert.pfx and .crt),
// MAIL, RCPT, DATA, RSET, NOOP, QUIT, and keeps each message as a .eml file in the mail folder.
// Usage: smtp [--port 2525] [--dir run/mail]
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;

int port = 2525; string dir = Path.Combine("run", "mail");
for (int i = 0; i + 1 < args.Length; i++)
{
    if (args[i] == "--port") port = int.Parse(args[++i]);
    else if (args[i] == "--dir") dir = args[++i];
}
Directory.CreateDirectory(dir);
var cert = Certificate(Path.Combine(Path.GetDirectoryName(Path.GetFullPath(dir)), "smtp-cert"));
var listener = new TcpListener(IPAddress.Loopback, port);
listener.Start();
Console.WriteLine($"smtp stand-in listening on 127.0.0.1:{port}, mail kept in {Path.GetFullPath(dir)}");
while (true)
{
    var client = await listener.AcceptTcpClientAsync();
    _ = Task.Run(async () =>
    {
        using (client)
        {
            try { await Converse(client.GetStream()); }
            catch (Exception e) when (e is IOException || e is SocketException || e is System.Security.Authentication.AuthenticationException) { Console.WriteLine("smtp: " + e.Message + " " + e.InnerException?.Message); }
        }
    });
}

async Task Converse(Stream stream)
{
    var r = new StreamReader(stream, Encoding.Latin1);
    var w = new StreamWriter(stream, Encoding.Latin1) { NewLine = "\r\n", AutoFlush = true };
    bool tls = false;
    string from = null; var to = new List<string>();
    await w.WriteLineAsync("220 localhost SMTP stand-in ready");
    while (true)
    {
        string line = await r.ReadLineAsync();
        if (line == null) return;
        string verb = line.Split(' ')[0].ToUpperInvariant();
        string arg = line.Length > verb.Length ? line[(verb.Length + 1)..] : "";
        switch (verb)
        {
            case "EHLO":
                await w.WriteLineAsync("250-localhost");
                if (!tls) await w.WriteLineAsync("250-STARTTLS");
                await w.WriteLineAsync("250-AUTH LOGIN PLAIN");
                await w.WriteLineAsync("250 8BITMIME");
                break;
            case "HELO": await w.WriteLineAsync("250 localhost"); break;
            case "STARTTLS":
                await w.WriteLineAsync("220 ready to start TLS");
                var ssl = new SslStream(stream);
                // Mono's SmtpClient speaks TLS 1.0 only: allow it beside the newer versions.
#pragma warning disable SYSLIB0039
                await ssl.AuthenticateAsServerAsync(new SslServerAuthenticationOptions
                {
                    ServerCertificate = cert,
                    EnabledSslProtocols = System.Security.Authentication.SslProtocols.Tls | System.Security.Authentication.SslProtocols.Tls11 | System.Security.Authentication.SslProtocols.Tls12 | System.Security.Authentication.SslProtocols.Tls13,
                });
#pragma warning restore SYSLIB0039
                stream = ssl; tls = true;
                r = new StreamReader(stream, Encoding.Latin1);
                w = new StreamWriter(stream, Encoding.Latin1) { NewLine = "\r\n", AutoFlush = true };
                from = null; to.Clear();
                break;
            case "AUTH":
                {
                    var parts = arg.Split(' ');
                    // Any mechanism other than LOGIN is handled like PLAIN, with one empty prompt
                    // when no initial response came. Each answer is read and dropped, and the
                    // reply is always 235. A real server checks the credentials and answers an
                    // unsupported mechanism with 504.
                    if (parts[0].Equals("LOGIN", StringComparison.OrdinalIgnoreCase))
                    {
                        if (parts.Length < 2) { await w.WriteLineAsync("334 VXNlcm5hbWU6"); await r.ReadLineAsync(); }
                        await w.WriteLineAsync("334 UGFzc3dvcmQ6"); await r.ReadLineAsync();
                    }
                    else if (parts.Length < 2) { await w.WriteLineAsync("334 "); await r.ReadLineAsync(); }
                    await w.WriteLineAsync("235 2.7.0 Authentication successful");
                    break;
                }
            case "MAIL": from = Address(arg); to.Clear(); await w.WriteLineAsync("250 OK"); break;
            case "RCPT":
                if (from == null) { await w.WriteLineAsync("503 MAIL first"); break; }
                to.Add(Address(arg)); await w.WriteLineAsync("250 OK"); break;
            case "DATA":
                {
                    if (to.Count == 0) { await w.WriteLineAsync("554 no valid recipients"); break; }
                    await w.WriteLineAsync("354 End data with <CR><LF>.<CR><LF>");
                    var body = new StringBuilder();
                    // The kept file opens with two headers naming the envelope sender and
                    // recipients, which the client never sent as part of the message.
                    body.Append($"X-Envelope-From: {from}\r\nX-Envelope-To: {string.Join(", ", to)}\r\n");
                    string l;
                    while ((l = await r.ReadLineAsync()) != null && l != ".") body.Append(l.StartsWith("..") ? l[1..] : l).Append("\r\n");
                    string file = Path.Combine(dir, $"{DateTime.Now:yyyyMMdd-HHmmss-fff}-{Guid.NewGuid().ToString("N")[..8]}.eml");
                    await File.WriteAllTextAsync(file, body.ToString(), Encoding.Latin1);
                    Console.WriteLine($"kept mail from {from} to {string.Join(", ", to)} as {file}");
                    from = null; to.Clear();
                    await w.WriteLineAsync("250 OK: message kept");
                    break;
                }
            case "RSET": from = null; to.Clear(); await w.WriteLineAsync("250 OK"); break;
            case "NOOP": await w.WriteLineAsync("250 OK"); break;
            case "QUIT": await w.WriteLineAsync("221 Bye"); return;
            default: await w.WriteLineAsync("502 Command not implemented"); break;
        }
    }
}

static string Address(string arg)
{
    int a = arg.IndexOf('<'), b = arg.IndexOf('>');
    return a >= 0 && b > a ? arg[(a + 1)..b] : arg[(arg.IndexOf(':') + 1)..].Trim();
}

// A self-signed certificate for localhost / 127.0.0.1, made once and kept as <path>.pfx (with key) and <path>.crt.
static X509Certificate2 Certificate(string path)
{
    if (File.Exists(path + ".pfx")) return X509CertificateLoader.LoadPkcs12FromFile(path + ".pfx", "");
    using var key = RSA.Create(2048);
    var req = new CertificateRequest("CN=localhost", key, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
    var san = new SubjectAlternativeNameBuilder(); san.AddDnsName("localhost"); san.AddIpAddress(IPAddress.Loopback);
    req.CertificateExtensions.Add(san.Build());
    req.CertificateExtensions.Add(new X509BasicConstraintsExtension(true, false, 0, false));
    req.CertificateExtensions.Add(new X509EnhancedKeyUsageExtension(new OidCollection { new Oid("1.3.6.1.5.5.7.3.1") }, false));
    using var made = req.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(10));
    File.WriteAllBytes(path + ".pfx", made.Export(X509ContentType.Pfx, ""));
    File.WriteAllText(path + ".crt", made.ExportCertificatePem() + "\n");
    return X509CertificateLoader.LoadPkcs12FromFile(path + ".pfx", "");
}
