/*
 * Checks that the lookup gives a new GetEmailSignature activity on each call for the exact name
 * GetEmailSignature.xaml. It gives null for a name that differs only in case, for another workflow
 * and for a path with a folder.
 */
using AlbeVio;
using UiPath;
using Xunit;

public class LookupTests
{
    [Fact]
    public void MapsOnlyTheExactFileNameToANewActivity()
    {
        var first = MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("GetEmailSignature.xaml");

        Assert.IsType<GetEmailSignature>(first);
        Assert.NotSame(first, MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("GetEmailSignature.xaml"));
        Assert.Null(MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("getemailsignature.xaml"));
        Assert.Null(MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("Main.xaml"));
        Assert.Null(MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("Workflows/GetEmailSignature.xaml"));
    }
}
