using System;
using SharpSpin;
using Xunit;

public class SpinnerTests
{
    private class AlwaysLast : IRandomizer
    {
        public int Generate(int max) { return max - 1; }
    }

    [Fact]
    public void SpinPicksOptionFromEachGroupAndCountsPermutations()
    {
        Spinner.Randomizer = new AlwaysLast();
        Spinner.GetPermutationsNum(null);
        Assert.Equal("Hi there, c!", Spinner.Spin("{Hello|Hi} {world|there}, {a|{b|c}}!"));
        Assert.Equal(16, Spinner.permutations);
    }

    [Fact]
    public void TextWithoutGroupsIsReturnedAsIs()
    {
        Assert.Equal("no } groups {", Spinner.Spin("no } groups {"));
    }

    [Fact]
    public void UnbalancedBraceOrNullThrows()
    {
        Assert.Throws<FormatException>(() => Spinner.Spin("{a|{b}"));
        Assert.Throws<ArgumentException>(() => Spinner.Spin(null));
    }
}
