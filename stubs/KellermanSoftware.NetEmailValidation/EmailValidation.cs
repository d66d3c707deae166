// Stand-in for the KellermanSoftware.NetEmailValidation library, which can't be had.
// Written from the Verifier's calls (FrmMain.2.vb, FrmMain.Verify.vb): only the members it uses.
// It does real checks: address syntax; MX lookup through DnsClient; an SMTP conversation
// (HELO, MAIL FROM, RCPT TO, and a probe of a made-up mailbox for catch-all) with the MX host,
// directly or through a proxy (SOCKS4/4A, SOCKS5, HTTP CONNECT).
// The DNS server comes from the environment variable VERIFIER_DNS_SERVER ("ip[:port]", an IPv4 address),
// else the system's resolvers; the SMTP port and timeout from the caller's settings.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using DnsClient;
using DnsClient.Protocol;

namespace KellermanSoftware.NetEmailValidation
{
    public enum ValidationStatus
    {
        Success,
        BlankEmail,
        Syntax,
        BlackList,
        Blocked,
        ExceptionOccurred,
        CatchAll,
        CurseWords,
        Temporary,
        FakeEmailAddress,
        Free,
        UnknownDomainExtension,
        FailedMailboxCheck,
        FailedMXCheck,
        NoPublicWebSite,
        SmtpConnectFailed,
        Typo,
        Disconnection,
        GrayListed,
        MailboxQuotaExceeded,
        FailedMXServer,
        MaximumExceeded,
        TimedOut
    }

    public enum ProxyType { Socks4, Socks4A, Socks5, Http }

    public class Result
    {
        public bool IsValid { get; set; }
        public string Log { get; set; } = "";
        public bool CatchAllDomain { get; set; }
        public ValidationStatus Status { get; set; }
    }

    public class EmailValidation
    {
        static readonly Regex SyntaxRegex = new Regex(
            @"^[A-Za-z0-9!#$%&'*+/=?^_`{|}~-]+(\.[A-Za-z0-9!#$%&'*+/=?^_`{|}~-]+)*@([A-Za-z0-9]([A-Za-z0-9-]*[A-Za-z0-9])?\.)+[A-Za-z]{2,}$",
            RegexOptions.Compiled);

        // The Verifier passes its licence user and key here; this stand-in has no licence of its own to check.
        public EmailValidation(string user, string key)
        {
        }

        public string FromEmail { get; set; } = "";
        /// <summary>Name given in HELO; the machine's name when empty.</summary>
        public string HeloName { get; set; } = "";
        /// <summary>Seconds for each DNS query and each SMTP connect/reply.</summary>
        public int Timeout { get; set; } = 30;
        /// <summary>Tries per MX host when it can't be reached or answers with a temporary (4xx) code.</summary>
        public int Retries { get; set; } = 1;
        public int SmtpPort { get; set; } = 25;
        public bool CheckSyntax { get; set; } = true;
        public bool CheckMX { get; set; } = true;
        public bool CheckMailbox { get; set; } = true;
        public bool CheckCatchAll { get; set; }
        /// <summary>A proxy that the SMTP connection goes through; none when ProxyHost is empty.</summary>
        public string ProxyHost { get; set; } = "";
        public int ProxyPort { get; set; }
        public ProxyType ProxyType { get; set; } = ProxyType.Socks5;
        public string ProxyUser { get; set; } = "";
        public string ProxyPassword { get; set; } = "";

        public Result ValidEmail(string email)
        {
            var r = new Result();
            var log = new StringBuilder();
            try
            {
                Validate((email ?? "").Trim(), r, log);
            }
            catch (Exception ex)
            {
                r.IsValid = false;
                r.Status = ValidationStatus.ExceptionOccurred;
                log.AppendLine("Exception : " + ex.Message);
            }
            r.Log = log.ToString().TrimEnd();
            return r;
        }

        void Validate(string email, Result r, StringBuilder log)
        {
            if (email == "")
            {
                Fail(r, log, ValidationStatus.BlankEmail, "Fail : Blank email address");
                return;
            }
            if (CheckSyntax || CheckMX || CheckMailbox)
            {
                if (!SyntaxRegex.IsMatch(email))
                {
                    Fail(r, log, ValidationStatus.Syntax, "Fail : Syntax");
                    return;
                }
                log.AppendLine("Pass : Syntax");
            }
            if (CheckMX || CheckMailbox)
            {
                string domain = email.Substring(email.LastIndexOf('@') + 1);
                var lookup = NewLookupClient();
                var mx = LookupMX(lookup, domain);
                if (mx.Count == 0)
                {
                    Fail(r, log, ValidationStatus.FailedMXCheck, "Fail : MX records for " + domain);
                    return;
                }
                log.AppendLine("Pass : MX records " + string.Join(", ", mx));
                if (CheckMailbox)
                {
                    CheckMailboxAt(lookup, mx, email, r, log);
                    return;
                }
            }
            r.IsValid = true;
            r.Status = ValidationStatus.Success;
        }

        static void Fail(Result r, StringBuilder log, ValidationStatus status, string text)
        {
            r.IsValid = false;
            r.Status = status;
            log.AppendLine(text);
        }

        LookupClient NewLookupClient()
        {
            string server = Environment.GetEnvironmentVariable("VERIFIER_DNS_SERVER");
            LookupClientOptions options;
            if (string.IsNullOrEmpty(server))
            {
                options = new LookupClientOptions();
            }
            else
            {
                int port = NameServer.DefaultPort;
                int colon = server.LastIndexOf(':');
                if (colon > 0)
                {
                    port = int.Parse(server.Substring(colon + 1));
                    server = server.Substring(0, colon);
                }
                options = new LookupClientOptions(new IPEndPoint(IPAddress.Parse(server), port));
            }
            options.Timeout = TimeSpan.FromSeconds(Math.Max(1, Timeout));
            options.Retries = Math.Max(0, Retries - 1);
            options.UseCache = false;
            options.ContinueOnDnsError = false;
            options.ThrowDnsErrors = false;
            return new LookupClient(options);
        }

        static List<string> LookupMX(LookupClient lookup, string domain)
        {
            return lookup.Query(domain, QueryType.MX).Answers.MxRecords()
                .OrderBy(m => m.Preference)
                .Select(m => m.Exchange.Value.TrimEnd('.'))
                .Where(h => h != "")
                .ToList();
        }

        static IPAddress Resolve(LookupClient lookup, string host)
        {
            if (IPAddress.TryParse(host, out var ip)) return ip;
            return lookup.Query(host, QueryType.A).Answers.ARecords().Select(a => a.Address).FirstOrDefault();
        }

        void CheckMailboxAt(LookupClient lookup, List<string> mxHosts, string email, Result r, StringBuilder log)
        {
            r.Status = ValidationStatus.FailedMXServer;
            foreach (string host in mxHosts)
            {
                IPAddress ip = Resolve(lookup, host);
                if (ip == null)
                {
                    log.AppendLine("Fail : No address for MX host " + host);
                    continue;
                }
                for (int attempt = 0; attempt < Math.Max(1, Retries); attempt++)
                {
                    if (SmtpConversation(ip, host, email, r, log)) return;
                    if (r.Status != ValidationStatus.GrayListed && r.Status != ValidationStatus.SmtpConnectFailed
                        && r.Status != ValidationStatus.TimedOut && r.Status != ValidationStatus.Disconnection) return;
                }
            }
            r.IsValid = false;
        }

        /// <summary>True when the server gave a final answer about the mailbox (r is set).</summary>
        bool SmtpConversation(IPAddress ip, string host, string email, Result r, StringBuilder log)
        {
            int ms = Math.Max(1, Timeout) * 1000;
            bool viaProxy = !string.IsNullOrEmpty(ProxyHost);
            using (var client = viaProxy ? new TcpClient() : new TcpClient(ip.AddressFamily))
            {
                try
                {
                    var connect = viaProxy ? client.BeginConnect(ProxyHost, ProxyPort, null, null) : client.BeginConnect(ip, SmtpPort, null, null);
                    if (!connect.AsyncWaitHandle.WaitOne(ms) || !client.Connected)
                    {
                        r.Status = ValidationStatus.SmtpConnectFailed;
                        log.AppendLine("Fail : SMTP Connect to " + host + ":" + SmtpPort);
                        return false;
                    }
                    client.EndConnect(connect);
                }
                catch (SocketException ex)
                {
                    r.Status = ValidationStatus.SmtpConnectFailed;
                    log.AppendLine("Fail : SMTP Connect to " + host + ":" + SmtpPort + " " + ex.Message);
                    return false;
                }
                client.ReceiveTimeout = ms;
                client.SendTimeout = ms;
                if (viaProxy)
                {
                    try { OpenTunnel(client.GetStream(), ip, SmtpPort); }
                    catch (Exception ex)
                    {
                        r.Status = ValidationStatus.SmtpConnectFailed;
                        log.AppendLine("Fail : Proxy " + ProxyHost + ":" + ProxyPort + " " + ex.Message);
                        return false;
                    }
                    log.AppendLine("Pass : Proxy " + ProxyHost + ":" + ProxyPort);
                }
                log.AppendLine("Pass : SMTP Connect " + host + ":" + SmtpPort);
                try
                {
                    var stream = client.GetStream();
                    var reader = new StreamReader(stream, Encoding.ASCII);
                    var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
                    int code = Reply(reader, log);
                    if (code != 220) return Final(r, code);
                    string helo = HeloName != "" ? HeloName : Dns.GetHostName();
                    code = Command(writer, reader, log, "HELO " + helo);
                    if (code != 250) return Final(r, code);
                    code = Command(writer, reader, log, "MAIL FROM:<" + FromEmail + ">");
                    if (code != 250) return Final(r, code);
                    code = Command(writer, reader, log, "RCPT TO:<" + email + ">");
                    bool final = Final(r, code);
                    if (r.IsValid && CheckCatchAll)
                    {
                        string probe = "x" + Guid.NewGuid().ToString("N").Substring(0, 12) + email.Substring(email.LastIndexOf('@'));
                        int probeCode = Command(writer, reader, log, "RCPT TO:<" + probe + ">");
                        r.CatchAllDomain = probeCode == 250 || probeCode == 251;
                        if (r.CatchAllDomain) log.AppendLine("Catch-all domain : any mailbox is accepted");
                    }
                    try { Command(writer, reader, log, "QUIT"); } catch (IOException) { }
                    return final;
                }
                catch (IOException ex)
                {
                    bool timedOut = ex.InnerException is SocketException se && se.SocketErrorCode == SocketError.TimedOut;
                    r.Status = timedOut ? ValidationStatus.TimedOut : ValidationStatus.Disconnection;
                    log.AppendLine((timedOut ? "Fail : Timed out " : "Fail : Disconnected ") + ex.Message);
                    return false;
                }
            }
        }

        /// <summary>Asks the proxy for a connection to ip:port (SOCKS4/4A, SOCKS5 with or without login, HTTP CONNECT).</summary>
        void OpenTunnel(NetworkStream s, IPAddress ip, int port)
        {
            byte[] ipBytes = ip.GetAddressBytes();
            byte hi = (byte)(port >> 8), lo = (byte)(port & 255);
            var user = Encoding.ASCII.GetBytes(ProxyUser ?? "");
            var pass = Encoding.ASCII.GetBytes(ProxyPassword ?? "");
            if (ProxyType == ProxyType.Socks5)
            {
                Write(s, 5, 1, (byte)(user.Length == 0 ? 0 : 2));
                byte method = Read(s, 2)[1];
                if (method == 2)
                {
                    Write(s, new byte[] { 1, (byte)user.Length }.Concat(user).Concat(new[] { (byte)pass.Length }).Concat(pass).ToArray());
                    if (Read(s, 2)[1] != 0) throw new IOException("login refused");
                }
                else if (method != 0) throw new IOException("no acceptable method");
                Write(s, new byte[] { 5, 1, 0, (byte)(ipBytes.Length == 4 ? 1 : 4) }.Concat(ipBytes).Concat(new[] { hi, lo }).ToArray());
                var reply = Read(s, 4);
                if (reply[1] != 0) throw new IOException("connection refused by the proxy (" + reply[1] + ")");
                Read(s, (reply[3] == 1 ? 4 : reply[3] == 4 ? 16 : Read(s, 1)[0]) + 2);
            }
            else if (ProxyType == ProxyType.Http)
            {
                string target = ip + ":" + port;
                string req = "CONNECT " + target + " HTTP/1.1\r\nHost: " + target + "\r\n";
                if (user.Length > 0) req += "Proxy-Authorization: Basic " + Convert.ToBase64String(user.Concat(new[] { (byte)':' }).Concat(pass).ToArray()) + "\r\n";
                Write(s, Encoding.ASCII.GetBytes(req + "\r\n"));
                string status = ReadLine(s);
                if (!status.Contains(" 200")) throw new IOException(status);
                while (ReadLine(s) != "") { }
            }
            else
            {
                Write(s, new byte[] { 4, 1, hi, lo }.Concat(ipBytes.Take(4)).Concat(user).Concat(new byte[] { 0 }).ToArray());
                if (Read(s, 8)[1] != 0x5A) throw new IOException("connection refused by the proxy");
            }
        }

        static void Write(NetworkStream s, params byte[] bytes) { s.Write(bytes, 0, bytes.Length); }

        static byte[] Read(NetworkStream s, int count)
        {
            var buffer = new byte[count];
            for (int done = 0; done < count;)
            {
                int n = s.Read(buffer, done, count - done);
                if (n <= 0) throw new IOException("the proxy closed the connection");
                done += n;
            }
            return buffer;
        }

        static string ReadLine(NetworkStream s)
        {
            var line = new StringBuilder();
            for (int b = s.ReadByte(); b >= 0 && b != '\n'; b = s.ReadByte())
                if (b != '\r') line.Append((char)b);
            return line.ToString();
        }

        /// <summary>Sets r from the reply code to RCPT (or the code that ended the conversation earlier).</summary>
        static bool Final(Result r, int code)
        {
            r.IsValid = code == 250 || code == 251;
            if (r.IsValid) r.Status = ValidationStatus.Success;
            else if (code == 452 || code == 552) r.Status = ValidationStatus.MailboxQuotaExceeded;
            else if (code == 421 || code == 0) r.Status = ValidationStatus.Disconnection;
            else if (code >= 400 && code < 500) r.Status = ValidationStatus.GrayListed;
            else if (code == 554) r.Status = ValidationStatus.Blocked;
            else r.Status = ValidationStatus.FailedMailboxCheck;
            return r.IsValid || code >= 500 || code == 452;
        }

        static int Command(StreamWriter writer, StreamReader reader, StringBuilder log, string line)
        {
            log.AppendLine("> " + line);
            writer.WriteLine(line);
            return Reply(reader, log);
        }

        /// <summary>Reads one reply (all its "NNN-" lines up to "NNN "); returns its code, 0 when the server closed.</summary>
        static int Reply(StreamReader reader, StringBuilder log)
        {
            while (true)
            {
                string line = reader.ReadLine();
                if (line == null)
                {
                    log.AppendLine("< (connection closed)");
                    return 0;
                }
                log.AppendLine("< " + line);
                if (line.Length < 4 || line[3] != '-')
                {
                    int.TryParse(line.Length >= 3 ? line.Substring(0, 3) : line, out int code);
                    return code;
                }
            }
        }
    }
}
