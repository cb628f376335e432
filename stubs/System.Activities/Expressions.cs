// Stand-in for the workflow engine's expressions (System.Activities.Expressions): literals,
// variable references, and the compiled expression root that evaluates the VB expression texts.
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Activities.XamlIntegration;

namespace System.Activities.Expressions
{
    /// <summary>
    /// Expression text runs only through a compiled expression root registered for the running
    /// implementation. A text with no matching compiled expression throws NotSupportedException in
    /// this stub, whereas the real VisualBasicValue can compile VB text at run time without such a
    /// root.
    /// </summary>
    public sealed class Literal<T> : Activity<T>
    {
        public T Value { get; set; }

        internal override T Evaluate(ActivityContext context) => Value;
    }

    public sealed class VariableReference<T> : Activity<Location<T>>
    {
        public Variable Variable { get; set; }

        internal override Location<T> Evaluate(ActivityContext context) => (Location<T>)context.GetLocation(Variable);
    }

    public sealed class AssemblyReference
    {
        public AssemblyName AssemblyName { get; set; }
    }

    /// <summary>Keeps the namespaces and references of an implementation; nothing reads them here.</summary>
    public static class TextExpression
    {
        private static readonly ConditionalWeakTable<object, IList<string>> namespaces = new ConditionalWeakTable<object, IList<string>>();
        private static readonly ConditionalWeakTable<object, IList<AssemblyReference>> references = new ConditionalWeakTable<object, IList<AssemblyReference>>();

        public static void SetNamespacesForImplementation(object target, IList<string> namespaces)
        {
            TextExpression.namespaces.AddOrUpdate(target, namespaces);
        }

        public static void SetReferencesForImplementation(object target, IList<AssemblyReference> references)
        {
            TextExpression.references.AddOrUpdate(target, references);
        }
    }

    public static class CompiledExpressionInvoker
    {
        private static readonly ConditionalWeakTable<object, ICompiledExpressionRoot> roots = new ConditionalWeakTable<object, ICompiledExpressionRoot>();

        public static void SetCompiledExpressionRootForImplementation(object target, ICompiledExpressionRoot compiledExpressionRoot)
        {
            roots.AddOrUpdate(target, compiledExpressionRoot);
        }

        /// <summary>
        /// Evaluates the text through the root of the activity whose implementation runs: the
        /// value, or a Location for a reference.
        /// </summary>
        internal static object Invoke(ActivityContext context, Type type, string expressionText, bool isReference)
        {
            var root = roots.TryGetValue(context.Root, out var found) ? found : throw new InvalidOperationException("No compiled expression root is set for the running implementation.");
            if (!root.CanExecuteExpression(type, expressionText, isReference, context.LocationReferences, out var expressionId))
            {
                throw new NotSupportedException($"No compiled expression matches '{expressionText}' in this scope.");
            }
            return root.InvokeExpression(expressionId, context.LocationReferences, context);
        }
    }
}
