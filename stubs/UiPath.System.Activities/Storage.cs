// Stand-in for the orchestrator's storage buckets (UiPath.Core.Activities.Storage): the
// orchestrator is a server, so each bucket is a subfolder of the folder named by the
// environment variable UIPATH_STORAGE_BUCKETS.
using System;
using System.Activities;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace UiPath.Core.Activities.Storage
{
    public sealed class StorageFileInfo
    {
        /// <summary>The path relative to the bucket root, with this machine's separator.</summary>
        public string FileFullPath { get; set; }

        public string StorageContainerName { get; set; }
    }

    public abstract class StorageActivity : ContinueOnErrorActivity
    {
        public InArgument<string> StorageBucketName { get; set; }

        public InArgument<string> FolderPath { get; set; }

        public InArgument<int> TimeoutMS { get; set; }

        protected static string BucketFolder(string bucket)
        {
            var buckets = Environment.GetEnvironmentVariable("UIPATH_STORAGE_BUCKETS") ?? throw new InvalidOperationException("UIPATH_STORAGE_BUCKETS names no folder of storage buckets.");
            return System.IO.Path.Combine(buckets, bucket);
        }
    }

    /// <summary>Lists the files under Directory ("\" or "/" is the bucket root), recursively when Recursive.</summary>
    public sealed class ListStorageFiles : StorageActivity
    {
        public InArgument<string> Directory { get; set; }

        public InArgument<bool> Recursive { get; set; }

        public InArgument<string> Filter { get; set; }

        public OutArgument<IEnumerable<StorageFileInfo>> Result { get; set; }

        protected override void Run(ActivityContext context)
        {
            var bucket = StorageBucketName.Get(context);
            var root = BucketFolder(bucket);
            var folder = System.IO.Path.Combine(root, Directory.Get(context).Replace('\\', System.IO.Path.DirectorySeparatorChar).TrimStart(System.IO.Path.DirectorySeparatorChar));
            var option = Recursive.Get(context) ? SearchOption.AllDirectories : SearchOption.TopDirectoryOnly;
            Result.Set(context, System.IO.Directory.GetFiles(folder, "*", option)
                .Select(file => new StorageFileInfo { FileFullPath = System.IO.Path.GetRelativePath(root, file), StorageContainerName = bucket })
                .ToList());
        }
    }

    /// <summary>Copies Path of the bucket to Destination, creating its folder.</summary>
    public sealed class DownloadStorageFile : StorageActivity
    {
        public InArgument<string> Path { get; set; }

        public InArgument<string> Destination { get; set; }

        public OutArgument<string> Result { get; set; }

        protected override void Run(ActivityContext context)
        {
            var destination = System.IO.Path.GetFullPath(Destination.Get(context));
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(destination));
            File.Copy(System.IO.Path.Combine(BucketFolder(StorageBucketName.Get(context)), Path.Get(context)), destination);
        }
    }
}
