// Stand-in for the workflow engine's compiled-expression contracts (System.Activities.XamlIntegration):
// the root that maps expression texts to ids, and the data context that reads and writes the
// locations in scope.
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;

namespace System.Activities.XamlIntegration
{
    /// <summary>
    /// Generated roots map expression text to ids and reach variables through CompiledDataContext.
    /// In this stub that class only indexes the locations it is given: RewriteExpressionTree
    /// returns its tree unchanged, and every cache request returns a new empty array, whereas the
    /// real engine rewrites trees and reuses data contexts across evaluations.
    /// </summary>
    public interface ICompiledExpressionRoot
    {
        string GetLanguage();

        object InvokeExpression(int expressionId, IList<LocationReference> locations, ActivityContext activityContext);

        object InvokeExpression(int expressionId, IList<Location> locations);

        bool CanExecuteExpression(Type type, string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId);

        IList<string> GetRequiredLocations(int expressionId);

        Expression GetExpressionTreeForExpression(int expressionId, IList<LocationReference> locationReferences);
    }

    public abstract class CompiledDataContext
    {
        // Null when built from references alone, for expression trees.
        private readonly IList<Location> locations;

        protected CompiledDataContext(IList<LocationReference> locations, ActivityContext activityContext)
        {
            this.locations = locations.Select(activityContext.GetLocation).ToList();
        }

        protected CompiledDataContext(IList<Location> locations)
        {
            this.locations = locations;
        }

        protected CompiledDataContext(IList<LocationReference> locationReferences)
        {
        }

        protected object GetVariableValue(int index) => locations[index].Value;

        protected void SetVariableValue(int index, object value)
        {
            locations[index].Value = value;
        }

        protected virtual void GetValueTypeValues()
        {
        }

        protected virtual void SetValueTypeValues()
        {
        }

        protected Expression RewriteExpressionTree(Expression originalExpression) => originalExpression;

        public Location<T> GetLocation<T>(Func<T> getMethod, Action<T> setMethod, int expressionId, Activity compiledRootActivity, ActivityContext activityContext) => GetLocation(getMethod, setMethod);

        public Location<T> GetLocation<T>(Func<T> getMethod, Action<T> setMethod) => new DelegateLocation<T>(getMethod, setMethod);

        protected static object GetDataContextActivities(Activity compiledRoot, bool forImplementation) => new object();

        protected static CompiledDataContext[] GetCompiledDataContextCache(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount) => new CompiledDataContext[compiledDataContextCount];

        private sealed class DelegateLocation<T> : Location<T>
        {
            private readonly Func<T> getMethod;
            private readonly Action<T> setMethod;

            public DelegateLocation(Func<T> getMethod, Action<T> setMethod)
            {
                this.getMethod = getMethod;
                this.setMethod = setMethod;
            }

            public override T Value
            {
                get => getMethod();
                set => setMethod(value);
            }
        }
    }
}
