/*
 * Runs the workflow through the same lookup and invoker as the host. Each test points
 * UIPATH_STORAGE_BUCKETS at its own temporary folder and moves the working directory into it. One
 * test checks that images named in signature.html are inlined as base64 data URIs, that the
 * AutoSig folder under content is gone and that the working directory is unchanged. The other
 * checks that a run without signature.html rethrows and leaves AutoSig behind, and that the next
 * run still succeeds.
 */
using System;
using System.Activities;
using System.IO;
using System.Text;
using AlbeVio;
using UiPath;
using Xunit;

// The workflow changes the process's working directory.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>Runs the workflow as the host does, against an EmailSignature bucket of its own.</summary>
public class WorkflowTests : IDisposable
{
    private readonly string buckets = Directory.CreateTempSubdirectory().FullName;
    private readonly string content = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(typeof(GetEmailSignature).Assembly.Location), "..", "..", "content"));
    private readonly string directory = Environment.CurrentDirectory;

    // Each test starts outside the content folder, whatever an earlier one left.
    public WorkflowTests()
    {
        Directory.CreateDirectory(content);
        Environment.SetEnvironmentVariable("UIPATH_STORAGE_BUCKETS", buckets);
        Environment.CurrentDirectory = buckets;
    }

    public void Dispose()
    {
        Environment.CurrentDirectory = directory;
        // The working directory points into buckets, so it is restored before the folder is
        // deleted.
        Directory.Delete(buckets, true);
    }

    private void Put(string path, byte[] bytes)
    {
        var file = Path.Combine(buckets, "EmailSignature", path);
        Directory.CreateDirectory(Path.GetDirectoryName(file));
        File.WriteAllBytes(file, bytes);
    }

    private static string Run() => (string)WorkflowInvoker.Invoke(MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("GetEmailSignature.xaml"))["out_AutoSigHtml"];

    [Fact]
    public void InlinesEachImageOfTheBucketAsADataUri()
    {
        byte[] logo = { 1, 2, 3, 4 }, icon = { 5, 6, 7 };
        Put("signature.html", Encoding.UTF8.GetBytes("<img src=\"logo.png\"><img src=\"icon.gif\">"));
        Put("logo.png", logo);
        // icon.gif sits in a subfolder while the HTML names it bare, so the workflow must find
        // images by file name anywhere in the bucket.
        Put(Path.Combine("img", "icon.gif"), icon);
        var before = Environment.CurrentDirectory;

        var html = Run();

        Assert.Equal($"<img src=\"data:image/png;base64, {Convert.ToBase64String(logo)}\"><img src=\"data:image/gif;base64, {Convert.ToBase64String(icon)}\">", html);
        Assert.False(Directory.Exists(Path.Combine(content, "AutoSig")));
        Assert.Equal(before, Environment.CurrentDirectory);
    }

    [Fact]
    public void AFailedRunRethrowsWithTheDirectoryRestoredAndTheNextRunClearsItsFolder()
    {
        Put("logo.png", new byte[] { 1 });
        var before = Environment.CurrentDirectory;

        Assert.Throws<ArgumentNullException>(Run);
        Assert.Equal(before, Environment.CurrentDirectory);
        Assert.True(Directory.Exists(Path.Combine(content, "AutoSig")));

        Put("signature.html", Encoding.UTF8.GetBytes("<img src=\"logo.png\">"));
        // The single byte 1 encodes as AQ==, and the expected URI keeps the space after "base64,".
        Assert.Equal("<img src=\"data:image/png;base64, AQ==\">", Run());
    }
}
