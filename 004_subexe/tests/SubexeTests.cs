using System;
using System.Diagnostics;
using System.IO;
using UglyToad.PdfPig.Core;
using UglyToad.PdfPig.Fonts.Standard14Fonts;
using UglyToad.PdfPig.Writer;
using Xunit;

public class SubexeTests : IDisposable
{
    private readonly string dir = Path.Combine(Path.GetTempPath(), "subexe-tests-" + Guid.NewGuid().ToString("N"));

    public SubexeTests()
    {
        Directory.CreateDirectory(dir);
    }

    public void Dispose()
    {
        Directory.Delete(dir, true);
    }

    // Runs subexe.exe as a user would: mono subexe.exe "in|out"; returns what it printed.
    private static string Run(string input, string output)
    {
        string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "subexe.exe");
        var psi = new ProcessStartInfo("mono", "\"" + exe + "\" \"" + input + "|" + output + "\"")
        {
            UseShellExecute = false,
            RedirectStandardOutput = true,
        };
        using (var p = Process.Start(psi))
        {
            var stdout = p.StandardOutput.ReadToEndAsync();
            Assert.True(p.WaitForExit(60000), "subexe did not finish");
            return stdout.Result;
        }
    }

    [Fact]
    public void TwoPagePdfGivesEveryWordInOrder()
    {
        var builder = new PdfDocumentBuilder();
        var font = builder.AddStandard14Font(Standard14Font.Helvetica);
        var page1 = builder.AddPage(595, 842);
        page1.AddText("Hello first page", 12, new PdfPoint(50, 750), font);
        page1.AddText("second line here", 12, new PdfPoint(50, 720), font);
        builder.AddPage(595, 842).AddText("Page two words", 12, new PdfPoint(50, 750), font);
        string pdf = Path.Combine(dir, "a.pdf"), txt = Path.Combine(dir, "a.txt");
        File.WriteAllBytes(pdf, builder.Build());

        Run(pdf, txt);

        Assert.Equal("Hello\r\nfirst\r\npage\r\nsecond\r\nline\r\nhere\r\nPage\r\ntwo\r\nwords\r\n", File.ReadAllText(txt));
    }

    [Fact]
    public void MissingInputIsReportedAndOldOutputRemoved()
    {
        string txt = Path.Combine(dir, "old.txt");
        File.WriteAllText(txt, "old");

        string printed = Run(Path.Combine(dir, "none.pdf"), txt);

        Assert.Contains("none.pdf - is not exists", printed);
        Assert.False(File.Exists(txt));
    }

    [Fact]
    public void FileThatIsNotPdfGetsFailureText()
    {
        string bad = Path.Combine(dir, "bad.pdf"), txt = Path.Combine(dir, "bad.txt");
        File.WriteAllText(bad, "this is not a pdf");

        Run(bad, txt);

        Assert.Equal("failed to convert (subexe error)", File.ReadAllText(txt));
    }
}
