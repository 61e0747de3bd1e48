// Stand-in of the workflow engine (System.Activities): the scope an activity runs in.
using System.Collections.Generic;
using System.Linq;
using System.Runtime.ExceptionServices;

namespace System.Activities
{
    /// <summary>
    /// The locations in scope, outermost first, and the workflow whose implementation is running (its
    /// compiled root serves the Visual Basic expressions). A scope is never changed: entering a nested
    /// scope makes a new context that copies the lists and adds to them.
    /// </summary>
    public class ActivityContext
    {
        private readonly List<LocationReference> references;
        private readonly List<Location> locations;
        private Dictionary<string, object> properties;

        internal ActivityContext(Activity owner, ActivityContext caller)
        {
            Owner = owner;
            references = new List<LocationReference>();
            locations = new List<Location>();
            properties = caller == null ? new Dictionary<string, object>() : caller.properties;
        }

        private ActivityContext(ActivityContext parent)
        {
            Owner = parent.Owner;
            references = new List<LocationReference>(parent.references);
            locations = new List<Location>(parent.locations);
            properties = parent.properties;
            HandledException = parent.HandledException;
            ArgumentOwner = parent.ArgumentOwner;
        }

        /// <summary>The workflow activity whose implementation holds the running activities.</summary>
        internal Activity Owner { get; }

        /// <summary>The exception that the enclosing Catch handles, for Rethrow.</summary>
        internal Exception HandledException { get; private set; }

        /// <summary>A child workflow whose argument is evaluated: its own root serves its constructor defaults.</summary>
        private Activity ArgumentOwner { get; set; }

        internal IList<Location> Locations => locations;

        internal ActivityContext With(LocationReference reference, Location location)
        {
            var scope = new ActivityContext(this);
            scope.references.Add(reference);
            scope.locations.Add(location);
            return scope;
        }

        /// <summary>A nested scope that ends with one more location of the given name, type and value.</summary>
        public ActivityContext With(string name, Type type, object value)
        {
            Location location = Location.Create(type);
            location.ValueObject = value;
            return With(new RuntimeArgument(name, type), location);
        }

        /// <summary>A nested scope that carries a named value to the activities inside it.</summary>
        public ActivityContext WithProperty(string name, object value)
        {
            var scope = new ActivityContext(this);
            scope.properties = new Dictionary<string, object>(properties) { [name] = value };
            return scope;
        }

        public object GetProperty(string name)
        {
            return properties.TryGetValue(name, out object value) ? value : null;
        }

        /// <summary>The value of the innermost location of that name.</summary>
        public bool TryGetValue(string name, out object value)
        {
            for (int i = references.Count - 1; i >= 0; i--)
            {
                if (references[i].Name == name)
                {
                    value = locations[i].ValueObject;
                    return true;
                }
            }
            value = null;
            return false;
        }

        internal Location GetLocation(LocationReference reference)
        {
            for (int i = references.Count - 1; i >= 0; i--)
            {
                if (ReferenceEquals(references[i], reference))
                {
                    return locations[i];
                }
            }
            throw new InvalidOperationException($"'{reference.Name}' is not in scope in {Owner?.GetType().Name}.");
        }

        internal ActivityContext WithHandledException(Exception exception)
        {
            return new ActivityContext(this) { HandledException = exception };
        }

        public void Run(Activity activity)
        {
            activity?.Execute(this);
        }

        public T Run<T>(Activity<T> activity)
        {
            return activity.Run(this);
        }

        public void Invoke(ActivityAction action)
        {
            Run(action?.Handler);
        }

        public void Invoke<T>(ActivityAction<T> action, T argument)
        {
            if (action == null)
            {
                return;
            }
            ActivityContext scope = this;
            if (action.Argument != null)
            {
                var location = new Location<T> { Value = argument };
                scope = With(action.Argument, location);
            }
            scope.Run(action.Handler);
        }

        public TResult Invoke<TResult>(ActivityFunc<TResult> func)
        {
            return ((Activity<TResult>)func.Handler).Run(this);
        }

        public T GetValue<T>(InArgument<T> argument)
        {
            return argument == null ? default(T) : (T)argument.EvaluateValue(this, null);
        }

        public T GetValue<T>(InOutArgument<T> argument)
        {
            return argument?.Expression == null ? default(T) : (T)argument.GetLocation(this, null).ValueObject;
        }

        public void SetValue<T>(OutArgument<T> argument, T value)
        {
            if (argument?.Expression != null)
            {
                argument.GetLocation(this, null).ValueObject = value;
            }
        }

        public void SetValue<T>(InOutArgument<T> argument, T value)
        {
            if (argument?.Expression != null)
            {
                argument.GetLocation(this, null).ValueObject = value;
            }
        }

        /// <summary>Evaluates an argument's expression; <paramref name="owner"/> is the activity holding the argument.</summary>
        internal object EvaluateFor(Activity owner, Activity expression)
        {
            ActivityContext scope = this;
            if (owner != null && owner.CompiledRoot != null && owner != Owner)
            {
                scope = new ActivityContext(this) { ArgumentOwner = owner };
            }
            return expression.EvaluateObject(scope);
        }

        /// <summary>
        /// Serves a Visual Basic expression text through the compiled root of the running workflow, with the
        /// locations in scope: CanExecuteExpression first (it validates the tail of the list and sets the
        /// counts that the data contexts use), then InvokeExpression.
        /// </summary>
        internal object EvaluateText(string text, bool isReference)
        {
            if (TryEvaluate(Owner, this, text, isReference, out object result))
            {
                return result;
            }
            if (ArgumentOwner != null && TryEvaluate(ArgumentOwner, new ActivityContext(ArgumentOwner, this), text, isReference, out result))
            {
                return result;
            }
            string kind = isReference ? "reference" : "value";
            throw new InvalidOperationException($"The compiled expressions of {Owner?.GetType().Name ?? "the host"} do not serve the {kind} expression '{text}' with the locations in scope [{string.Join(", ", references.Select(r => r.Name + ":" + r.Type.Name))}].");
        }

        private static bool TryEvaluate(Activity owner, ActivityContext scope, string text, bool isReference, out object result)
        {
            result = null;
            var root = owner?.CompiledRoot;
            if (root == null || text == null || !root.CanExecuteExpression(text, isReference, scope.references, out int id))
            {
                return false;
            }
            result = root.InvokeExpression(id, scope.references, scope);
            return true;
        }

        internal static void Rethrow(Exception exception)
        {
            ExceptionDispatchInfo.Capture(exception).Throw();
        }
    }
}
