// Stand-in of the workflow engine (System.Activities): what the compiled expression roots build on.
using System.Collections.Generic;
using System.Linq.Expressions;

namespace System.Activities.XamlIntegration
{
    public interface ICompiledExpressionRoot
    {
        string GetLanguage();

        bool CanExecuteExpression(string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId);

        object InvokeExpression(int expressionId, IList<LocationReference> locations, ActivityContext activityContext);

        object InvokeExpression(int expressionId, IList<Location> locations);

        IList<string> GetRequiredLocations(int expressionId);

        Expression GetExpressionTreeForExpression(int expressionId, IList<LocationReference> locationReferences);
    }

    /// <summary>
    /// Base of the roots' typed data contexts: reads and writes the locations in scope by index, at the time
    /// of access, so that a context always sees the current values.
    /// </summary>
    public abstract class CompiledDataContext
    {
        private readonly IList<Location> locations;
        private readonly ActivityContext activityContext;

        protected CompiledDataContext(IList<LocationReference> locationReferences, ActivityContext activityContext)
        {
            this.activityContext = activityContext;
        }

        protected CompiledDataContext(IList<Location> locations)
        {
            this.locations = locations;
        }

        protected CompiledDataContext(IList<LocationReference> locationReferences)
        {
        }

        private Location LocationAt(int index)
        {
            return locations != null ? locations[index] : activityContext.Locations[index];
        }

        protected object GetVariableValue(int index)
        {
            return LocationAt(index).ValueObject;
        }

        protected void SetVariableValue(int index, object value)
        {
            LocationAt(index).ValueObject = value;
        }

        protected virtual void GetValueTypeValues()
        {
        }

        protected virtual void SetValueTypeValues()
        {
        }

        protected static object GetDataContextActivities(Activity compiledRoot, bool forImplementation)
        {
            return compiledRoot;
        }

        /// <summary>A fresh array each call, so that no context is shared between scopes.</summary>
        protected static CompiledDataContext[] GetCompiledDataContextCache(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
        {
            return new CompiledDataContext[compiledDataContextCount];
        }

        public Location<T> GetLocation<T>(Func<T> getMethod, Action<T> setMethod, int expressionId, Activity compiledRootActivity, ActivityContext activityContext)
        {
            return new DelegateLocation<T>(getMethod, setMethod);
        }

        public Location<T> GetLocation<T>(Func<T> getMethod, Action<T> setMethod)
        {
            return new DelegateLocation<T>(getMethod, setMethod);
        }

        protected Expression RewriteExpressionTree(Expression originalExpression)
        {
            return originalExpression;
        }
    }
}

// Namespaces that the library imports and takes no type from.
namespace System.Activities.Validation
{
    internal static class NamespacePlaceholder
    {
    }
}

namespace System.Activities.DynamicUpdate
{
    internal static class NamespacePlaceholder
    {
    }
}

namespace System.Activities.Debugger
{
    internal static class NamespacePlaceholder
    {
    }
}
