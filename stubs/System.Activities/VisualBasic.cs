// Stand-in for the workflow engine's VB expression activities (Microsoft.VisualBasic.Activities):
// each text is evaluated through the compiled expression root, never compiled at run time.
using System.Activities;
using System.Activities.Expressions;

namespace Microsoft.VisualBasic.Activities
{
    public sealed class VisualBasicValue<TResult> : Activity<TResult>
    {
        public VisualBasicValue(string expressionText)
        {
            ExpressionText = expressionText;
        }

        public string ExpressionText { get; }

        internal override TResult Evaluate(ActivityContext context) => (TResult)CompiledExpressionInvoker.Invoke(context, typeof(TResult), ExpressionText, false);
    }

    public sealed class VisualBasicReference<TResult> : Activity<Location<TResult>>
    {
        public VisualBasicReference(string expressionText)
        {
            ExpressionText = expressionText;
        }

        public string ExpressionText { get; }

        internal override Location<TResult> Evaluate(ActivityContext context) => (Location<TResult>)CompiledExpressionInvoker.Invoke(context, typeof(TResult), ExpressionText, true);
    }
}
