// Stand-in for the SpamAssassin build that the Mailer runs as sa\spamassassin.exe beside itself (FrmSpamCheck):
// a launcher that hands the check on to Debian's spamassassin, with local tests only (-L: no network lookups).
// The Mailer's backslash paths become this system's; the report and the exit code are passed back.
using System;
using System.Diagnostics;
using System.Linq;

static class Launcher
{
    static int Main(string[] args)
    {
        var info = new ProcessStartInfo("spamassassin", "-L " + string.Join(" ", args.Select(a => "\"" + a.Replace('\\', '/') + "\"")))
        {
            UseShellExecute = false,
            RedirectStandardOutput = true
        };
        using (var p = Process.Start(info))
        {
            Console.Out.Write(p.StandardOutput.ReadToEnd());
            p.WaitForExit();
            return p.ExitCode;
        }
    }
}
