// Working replacements of the file activities (UiPath.Core.Activities): they do the real file
// work on this machine and honour ContinueOnError.
using System;
using System.Activities;
using System.Collections;

namespace UiPath.Core.Activities
{
    /// <summary>With ContinueOnError true, the activity's own exception is swallowed.</summary>
    public abstract class ContinueOnErrorActivity : Activity
    {
        public InArgument<bool> ContinueOnError { get; set; }

        protected override void Execute(ActivityContext context)
        {
            try
            {
                Run(context);
            }
            catch (Exception) when (ContinueOnError != null && ContinueOnError.Get(context))
            {
            }
        }

        protected abstract void Run(ActivityContext context);
    }

    public sealed class ForEach<T> : Activity
    {
        public InArgument<IEnumerable> Values { get; set; }

        public ActivityAction<T> Body { get; set; }

        public OutArgument<int> CurrentIndex { get; set; }

        public InArgument<bool> Condition { get; set; }

        public InArgument<int> MaxIterations { get; set; }

        protected override void Execute(ActivityContext context)
        {
            // CurrentIndex, Condition and MaxIterations are never read or set here, unlike
            // UiPath's For Each, which writes each item's index to CurrentIndex.
            foreach (T value in Values.Get(context))
            {
                context.ScheduleAction(Body, value);
            }
        }
    }

    /// <summary>Deletes the file, or the folder with its contents, at Path.</summary>
    public sealed class Delete : ContinueOnErrorActivity
    {
        public InArgument<string> Path { get; set; }

        public InArgument<string> ResourceFile { get; set; }

        protected override void Run(ActivityContext context)
        {
            var path = Path.Get(context);
            if (System.IO.File.Exists(path))
            {
                System.IO.File.Delete(path);
            }
            else
            {
                System.IO.Directory.Delete(path, true);
            }
        }
    }

    public sealed class CreateDirectory : ContinueOnErrorActivity
    {
        public InArgument<string> Path { get; set; }

        public OutArgument<string> Output { get; set; }

        protected override void Run(ActivityContext context)
        {
            System.IO.Directory.CreateDirectory(Path.Get(context));
        }
    }

    /// <summary>Content gets the text of FileName, read with the Encoding named where set.</summary>
    public sealed class ReadTextFile : ContinueOnErrorActivity
    {
        public InArgument<string> FileName { get; set; }

        public InArgument<string> Encoding { get; set; }

        public OutArgument<string> Content { get; set; }

        public InArgument<string> File { get; set; }

        public OutArgument<string> Result { get; set; }

        protected override void Run(ActivityContext context)
        {
            var fileName = FileName.Get(context);
            var encoding = Encoding?.Get(context);
            Content.Set(context, encoding == null ? System.IO.File.ReadAllText(fileName) : System.IO.File.ReadAllText(fileName, System.Text.Encoding.GetEncoding(encoding)));
        }
    }
}
