using System.IO;
using System.Linq;
using System.Text;
using c_common;
using Xunit;

public class StreamExtensionsTests
{
    private static MemoryStream Bytes(string text, Encoding encoding)
    {
        return new MemoryStream(encoding.GetBytes(text));
    }

    [Fact]
    public void CountLinesCountsEndingsAndAnUnendedLastLine()
    {
        Assert.Equal(3, Bytes("a\r\nb\r\nc", Encoding.UTF8).CountLines());
        Assert.Equal(2, Bytes("a\nb\n", Encoding.UTF8).CountLines());
        Assert.Equal(0, Bytes("", Encoding.UTF8).CountLines());
        Assert.Equal(2, Bytes("a\nb", Encoding.Unicode).CountLines(Encoding.Unicode));
    }

    [Fact]
    public void ReadUntilSplitsOnDelimiter()
    {
        var reader = new StreamReader(Bytes("ab||cd||ef", Encoding.UTF8));
        Assert.Equal(new[] { "ab", "cd", "ef" }, reader.ReadUntil("||").ToArray());
        Assert.Equal(new[] { "ab", "c" }, new StreamReader(Bytes("ab,c", Encoding.UTF8)).ReadUntil(",").ToArray());
    }

    [Fact]
    public void ReadUntilDropsTrailingDelimiterAndEmptyPieces()
    {
        Assert.Equal(new[] { "ab" }, new StreamReader(Bytes("ab||", Encoding.UTF8)).ReadUntil("||").ToArray());
        Assert.Equal(new[] { "a", "bc" }, new StreamReader(Bytes("a,,bc", Encoding.UTF8)).ReadUntil(",").ToArray());
    }
}
