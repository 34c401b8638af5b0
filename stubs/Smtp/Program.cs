// Stand-in for an outgoing mail server: plain SMTP on localhost (HELO/EHLO, optional AUTH LOGIN or PLAIN,
// MAIL, RCPT, DATA, RSET, NOOP, QUIT). Any login is accepted; each message received is kept as it came
// in, one .eml file per message, in the data folder.
// Obtavo.Smtp.exe [dataFolder] [port], e.g. ~/.wmsmart/mail 2525
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Obtavo.Smtp
{
    static class Program
    {
        static readonly Encoding Latin1 = Encoding.GetEncoding(28591);
        static int Count;

        static void Main(string[] args)
        {
            string dir = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mail");
            int port = args.Length > 1 ? int.Parse(args[1]) : 2525;
            Directory.CreateDirectory(dir);
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("SMTP stand-in at localhost:" + port + ", mail in " + dir);
            while (true)
            {
                var client = listener.AcceptTcpClient();
                new Thread(() => Serve(client, dir)) { IsBackground = true }.Start();
            }
        }

        static void Serve(TcpClient client, string dir)
        {
            using (client)
            using (var stream = client.GetStream())
            using (var reader = new StreamReader(stream, Latin1))
            using (var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true })
            {
                string from = null, to = "";
                writer.WriteLine("220 localhost SMTP stand-in ready");
                try
                {
                    for (string line; (line = reader.ReadLine()) != null;)
                    {
                        string verb = line.Split(' ')[0].ToUpperInvariant(), rest = line.Length > verb.Length ? line.Substring(verb.Length + 1) : "";
                        switch (verb)
                        {
                            case "EHLO":
                                writer.WriteLine("250-localhost");
                                writer.WriteLine("250 AUTH LOGIN PLAIN");
                                break;
                            case "HELO": writer.WriteLine("250 localhost"); break;
                            case "AUTH":
                                var parts = rest.Split(' ');
                                if (parts[0].ToUpperInvariant() == "LOGIN")
                                {
                                    if (parts.Length < 2) { writer.WriteLine("334 VXNlcm5hbWU6"); reader.ReadLine(); }
                                    writer.WriteLine("334 UGFzc3dvcmQ6");
                                    reader.ReadLine();
                                }
                                else if (parts.Length < 2) { writer.WriteLine("334 "); reader.ReadLine(); }
                                writer.WriteLine("235 Authentication successful");
                                break;
                            case "MAIL": from = rest; to = ""; writer.WriteLine("250 OK"); break;
                            case "RCPT": to += rest + " "; writer.WriteLine(from == null ? "503 MAIL first" : "250 OK"); break;
                            case "DATA":
                                if (from == null || to == "") { writer.WriteLine("503 MAIL and RCPT first"); break; }
                                writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                                var message = new StringBuilder();
                                // DATA sets no size or line-length limit here, and the whole
                                // message stays in memory until the lone dot.
                                for (string data; (data = reader.ReadLine()) != null && data != ".";)
                                    message.Append(data.StartsWith(".") ? data.Substring(1) : data).Append("\r\n");
                                string file = Path.Combine(dir, DateTime.Now.ToString("yyyyMMdd-HHmmss") + "-" + Interlocked.Increment(ref Count) + ".eml");
                                File.WriteAllText(file, "X-Envelope-From: " + from + "\r\nX-Envelope-To: " + to.Trim() + "\r\n" + message, Latin1);
                                Console.WriteLine("Kept " + file);
                                from = null;
                                writer.WriteLine("250 OK kept");
                                break;
                            case "RSET": from = null; to = ""; writer.WriteLine("250 OK"); break;
                            case "NOOP": writer.WriteLine("250 OK"); break;
                            case "QUIT": writer.WriteLine("221 Bye"); return;
                            // STARTTLS, VRFY, EXPN, HELP and any other verb get 502, so a client
                            // that insists on TLS cannot send here.
                            default: writer.WriteLine("502 Command not implemented"); break;
                        }
                    }
                }
                catch (IOException) { }
            }
        }
    }
}
