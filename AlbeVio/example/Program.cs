// The host's part: looks the workflow up by file name, as the robot does, runs it with the
// workflow engine and prints the signature HTML. The storage buckets are the subfolders of the
// folder named by UIPATH_STORAGE_BUCKETS; the README's start command points it at this folder.
using System;
using System.Activities;
using System.IO;

// The host unpacks a package's content beside its lib folder, two levels above AlbeVio.dll.
Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(typeof(AlbeVio.GetEmailSignature).Assembly.Location), "..", "..", "content"));
var workflow = UiPath.MapFilePathToActivity_93063903935340c8aab522ec692cb083.MapFilePathToActivity("GetEmailSignature.xaml");
Console.WriteLine(WorkflowInvoker.Invoke(workflow)["out_AutoSigHtml"]);
