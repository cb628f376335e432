// Stand-in for the workflow engine's core types (System.Activities): a plain interpreter that
// runs an activity tree as written, synchronously, in the calling thread.
using System.Collections.Generic;
using System.Linq;

namespace System.Activities
{
    public abstract class Activity
    {
        public string DisplayName { get; set; }

        /// <summary>
        /// Called anew on every Execute, so each run builds a fresh tree, whereas WF calls it once,
        /// when it gathers the activity's metadata.
        /// </summary>
        protected internal Func<Activity> Implementation { get; set; }

        // Runs the implementation; its expressions use the compiled root set on this activity.
        protected internal virtual void Execute(ActivityContext context)
        {
            Implementation().Execute(context.ForRoot(this));
        }
    }

    public abstract class Activity<TResult> : Activity
    {
        internal abstract TResult Evaluate(ActivityContext context);
    }

    /// <summary>
    /// The locations in scope, outermost first, with the activity whose implementation runs and
    /// the exception that the enclosing catch handles.
    /// </summary>
    public class ActivityContext
    {
        private List<LocationReference> references = new List<LocationReference>();
        private List<Location> locations = new List<Location>();

        internal Activity Root { get; private set; }

        internal Exception Exception { get; private set; }

        internal IList<LocationReference> LocationReferences => references;

        internal Location GetLocation(LocationReference reference) => locations[references.LastIndexOf(reference)];

        // A new scope that holds the reference too; its location starts at value, else default(T).
        internal ActivityContext Declare(LocationReference reference, object value)
        {
            var location = (Location)Activator.CreateInstance(typeof(Location<>).MakeGenericType(reference.Type));
            if (value != null)
            {
                location.Value = value;
            }
            var context = (ActivityContext)MemberwiseClone();
            context.references = new List<LocationReference>(references) { reference };
            context.locations = new List<Location>(locations) { location };
            return context;
        }

        internal ActivityContext ForRoot(Activity root)
        {
            var context = (ActivityContext)MemberwiseClone();
            context.Root = root;
            return context;
        }

        internal ActivityContext ForException(Exception exception)
        {
            var context = (ActivityContext)MemberwiseClone();
            context.Exception = exception;
            return context;
        }

        /// <summary>Runs the handler at once, with the action's argument, where set, bound to argument.</summary>
        public void ScheduleAction<T>(ActivityAction<T> activityAction, T argument)
        {
            // In WF a scheduled handler runs only after the scheduling activity's Execute returns;
            // here it has finished before ScheduleAction returns, so its exceptions reach the
            // scheduling activity.
            var context = activityAction.Argument == null ? this : Declare(activityAction.Argument, argument);
            activityAction.Handler?.Execute(context);
        }
    }

    public abstract class LocationReference
    {
        protected LocationReference(Type type)
        {
            Type = type;
        }

        public string Name { get; set; }

        public Type Type { get; }
    }

    public abstract class Location
    {
        public object Value
        {
            get => ValueCore;
            set => ValueCore = value;
        }

        protected abstract object ValueCore { get; set; }
    }

    public class Location<T> : Location
    {
        private T value;

        public new virtual T Value
        {
            get => value;
            set => this.value = value;
        }

        protected override object ValueCore
        {
            get => Value;
            set => Value = (T)value;
        }
    }

    /// <summary>
    /// Only None is defined here, whereas WF also has ReadOnly and Mapped, so nothing in this stub
    /// marks a variable read-only.
    /// </summary>
    public enum VariableModifiers
    {
        None = 0,
    }

    public abstract class Variable : LocationReference
    {
        protected Variable(Type type) : base(type)
        {
        }

        public VariableModifiers Modifiers { get; set; }

        internal abstract object GetDefault(ActivityContext context);
    }

    public sealed class Variable<T> : Variable
    {
        public Variable() : base(typeof(T))
        {
        }

        public Activity<T> Default { get; set; }

        internal override object GetDefault(ActivityContext context) => Default == null ? null : Default.Evaluate(context);
    }

    public sealed class DelegateInArgument<T> : LocationReference
    {
        public DelegateInArgument() : base(typeof(T))
        {
        }
    }

    public sealed class ActivityAction<T>
    {
        public string DisplayName { get; set; }

        public DelegateInArgument<T> Argument { get; set; }

        public Activity Handler { get; set; }
    }

    public abstract class InArgument
    {
        internal abstract object GetValue(ActivityContext context);
    }

    public sealed class InArgument<T> : InArgument
    {
        public InArgument()
        {
        }

        public InArgument(Activity<T> expression)
        {
            Expression = expression;
        }

        public Activity<T> Expression { get; set; }

        public T Get(ActivityContext context) => Expression == null ? default : Expression.Evaluate(context);

        internal override object GetValue(ActivityContext context) => Get(context);
    }

    public abstract class OutArgument
    {
        internal abstract void SetValue(ActivityContext context, object value);
    }

    public sealed class OutArgument<T> : OutArgument
    {
        public OutArgument(Activity<Location<T>> expression)
        {
            Expression = expression;
        }

        public Activity<Location<T>> Expression { get; set; }

        // An unbound argument drops the value.
        public void Set(ActivityContext context, T value)
        {
            if (Expression != null)
            {
                Expression.Evaluate(context).Value = value;
            }
        }

        internal override void SetValue(ActivityContext context, object value) => Set(context, (T)value);
    }

    public static class WorkflowInvoker
    {
        /// <summary>
        /// Runs the workflow with its InArgument/OutArgument properties in scope and returns the
        /// out arguments by name. An exception in the workflow reaches the caller.
        /// </summary>
        public static IDictionary<string, object> Invoke(Activity workflow)
        {
            var context = new ActivityContext();
            var outputs = new Dictionary<string, LocationReference>();
            foreach (var property in workflow.GetType().GetProperties())
            {
                var type = property.PropertyType;
                var definition = type.IsGenericType ? type.GetGenericTypeDefinition() : null;
                // Only InArgument and OutArgument properties become locations, so an InOutArgument
                // property is neither declared nor returned, whereas WF returns InOut arguments
                // among the outputs.
                if (definition != typeof(InArgument<>) && definition != typeof(OutArgument<>))
                {
                    continue;
                }
                var argument = new RuntimeArgument(property.Name, type.GetGenericArguments()[0]);
                context = context.Declare(argument, null);
                if (definition == typeof(OutArgument<>))
                {
                    outputs.Add(property.Name, argument);
                }
            }
            workflow.Execute(context);
            return outputs.ToDictionary(output => output.Key, output => context.GetLocation(output.Value).Value);
        }

        private sealed class RuntimeArgument : LocationReference
        {
            public RuntimeArgument(string name, Type type) : base(type)
            {
                Name = name;
            }
        }
    }
}
