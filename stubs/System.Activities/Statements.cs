// Stand-in for the workflow engine's statements (System.Activities.Statements), run in order as
// written by the plain interpreter of this stand-in.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Runtime.ExceptionServices;

namespace System.Activities.Statements
{
    public sealed class Sequence : Activity
    {
        public Collection<Variable> Variables { get; } = new Collection<Variable>();

        public Collection<Activity> Activities { get; } = new Collection<Activity>();

        protected internal override void Execute(ActivityContext context)
        {
            foreach (var variable in Variables)
            {
                context = context.Declare(variable, variable.GetDefault(context));
            }
            foreach (var activity in Activities)
            {
                activity.Execute(context);
            }
        }
    }

    public sealed class If : Activity
    {
        public InArgument<bool> Condition { get; set; }

        public Activity Then { get; set; }

        public Activity Else { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            (Condition.Get(context) ? Then : Else)?.Execute(context);
        }
    }

    public sealed class Assign : Activity
    {
        public OutArgument To { get; set; }

        public InArgument Value { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            To.SetValue(context, Value.GetValue(context));
        }
    }

    public sealed class AddToCollection<T> : Activity
    {
        public InArgument<ICollection<T>> Collection { get; set; }

        public InArgument<T> Item { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            Collection.Get(context).Add(Item.Get(context));
        }
    }

    public sealed class TryCatch : Activity
    {
        public Activity Try { get; set; }

        public Collection<Catch> Catches { get; } = new Collection<Catch>();

        public Activity Finally { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            try
            {
                Try?.Execute(context);
            }
            catch (Exception exception) when (Catches.FirstOrDefault(c => c.ExceptionType.IsInstanceOfType(exception)) is Catch handler)
            {
                handler.Execute(context.ForException(exception));
            }
            finally
            {
                Finally?.Execute(context);
            }
        }
    }

    public abstract class Catch
    {
        internal abstract Type ExceptionType { get; }

        internal abstract void Execute(ActivityContext context);
    }

    public sealed class Catch<TException> : Catch where TException : Exception
    {
        public ActivityAction<TException> Action { get; set; }

        internal override Type ExceptionType => typeof(TException);

        internal override void Execute(ActivityContext context)
        {
            context.ScheduleAction(Action, (TException)context.Exception);
        }
    }

    /// <summary>Rethrows the exception that the enclosing catch handles, with its stack.</summary>
    public sealed class Rethrow : Activity
    {
        protected internal override void Execute(ActivityContext context)
        {
            // Outside a catch handler, Exception is null and Capture throws ArgumentNullException.
            // WF rejects such a workflow at validation, because Rethrow must sit in a TryCatch's
            // catch.
            ExceptionDispatchInfo.Capture(context.Exception).Throw();
        }
    }
}
