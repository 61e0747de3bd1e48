// Stand-in of the workflow engine (System.Activities, Windows Workflow Foundation 4): not the real engine.
// No registry serves it for .NET on Linux, so this holds the types and members that the library uses,
// with a small interpreter that runs an activity tree in the caller's thread.
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Activities.XamlIntegration;

namespace System.Activities
{
    public abstract class Activity
    {
        protected Activity()
        {
            DisplayName = GetType().Name;
        }

        public string DisplayName { get; set; }

        /// <summary>The tree that a workflow activity runs; built afresh for each run.</summary>
        protected Func<Activity> Implementation { get; set; }

        internal ICompiledExpressionRoot CompiledRoot { get; set; }

        /// <summary>The value of an expression activity; an activity with no value runs and gives null.</summary>
        internal virtual object EvaluateObject(ActivityContext context)
        {
            Execute(context);
            return null;
        }

        /// <summary>Runs the activity in the scope of its caller.</summary>
        protected internal virtual void Execute(ActivityContext context)
        {
            if (Implementation != null)
            {
                RunImplementation(context, null);
            }
        }

        /// <summary>The In, Out and InOut arguments that the class declares, in declaration order.</summary>
        internal IEnumerable<PropertyInfo> ArgumentProperties()
        {
            return GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Where(p => typeof(Argument).IsAssignableFrom(p.PropertyType) && p.PropertyType.IsGenericType)
                .OrderBy(p => p.MetadataToken);
        }

        /// <summary>
        /// Evaluates the bound arguments in the caller's scope (an argument the caller did not set takes the
        /// default that the constructor gave it), runs the implementation in a new scope that holds the
        /// arguments, and copies the out arguments back. Values in <paramref name="inputs"/> come from a host.
        /// </summary>
        internal Dictionary<string, object> RunImplementation(ActivityContext caller, IDictionary<string, object> inputs)
        {
            var scope = new ActivityContext(this, caller);
            var bindings = new List<(PropertyInfo Property, Argument Argument, Location Location)>();
            foreach (PropertyInfo property in ArgumentProperties())
            {
                Type type = property.PropertyType.GetGenericArguments()[0];
                var argument = (Argument)property.GetValue(this);
                Location location = Location.Create(type);
                if (inputs != null && inputs.TryGetValue(property.Name, out object input))
                {
                    location.ValueObject = Conversion.To(input, type);
                }
                else if (argument != null && !(argument is OutArgument))
                {
                    location.ValueObject = argument.EvaluateValue(caller ?? scope, this);
                }
                bindings.Add((property, argument, location));
                scope = scope.With(new RuntimeArgument(property.Name, type), location);
            }
            scope.Run(Implementation());
            var outputs = new Dictionary<string, object>();
            foreach (var (property, argument, location) in bindings)
            {
                if (typeof(InArgument).IsAssignableFrom(property.PropertyType))
                {
                    continue;
                }
                outputs[property.Name] = location.ValueObject;
                if (caller != null && argument?.ExpressionActivity != null)
                {
                    argument.GetLocation(caller, this).ValueObject = location.ValueObject;
                }
            }
            return outputs;
        }
    }

    public abstract class Activity<TResult> : Activity
    {
        public OutArgument<TResult> Result { get; set; }

        /// <summary>Computes the value; expressions and activities with a result override it.</summary>
        protected internal virtual TResult Evaluate(ActivityContext context)
        {
            throw new NotSupportedException(GetType().Name + " has no value.");
        }

        protected internal override void Execute(ActivityContext context)
        {
            Run(context);
        }

        internal override object EvaluateObject(ActivityContext context)
        {
            return Run(context);
        }

        /// <summary>Evaluates the activity and writes its value to Result when Result is bound.</summary>
        internal TResult Run(ActivityContext context)
        {
            TResult value = Evaluate(context);
            context.SetValue(Result, value);
            return value;
        }
    }

    public enum VariableModifiers
    {
        None = 0,
    }

    public abstract class LocationReference
    {
        public string Name { get; set; }

        public Type Type { get; protected set; }
    }

    /// <summary>A workflow argument as a location in scope.</summary>
    internal sealed class RuntimeArgument : LocationReference
    {
        public RuntimeArgument(string name, Type type)
        {
            Name = name;
            Type = type;
        }
    }

    public abstract class Variable : LocationReference
    {
        public VariableModifiers Modifiers { get; set; }

        internal abstract Activity DefaultActivity { get; }
    }

    public sealed class Variable<T> : Variable
    {
        public Variable()
        {
            Type = typeof(T);
        }

        public Variable(string name) : this()
        {
            Name = name;
        }

        public Activity<T> Default { get; set; }

        internal override Activity DefaultActivity => Default;
    }

    public abstract class DelegateArgument : LocationReference
    {
    }

    public sealed class DelegateInArgument<T> : DelegateArgument
    {
        public DelegateInArgument()
        {
            Type = typeof(T);
        }

        public DelegateInArgument(string name) : this()
        {
            Name = name;
        }
    }

    public abstract class Location
    {
        internal abstract object ValueObject { get; set; }

        internal static Location Create(Type type)
        {
            return (Location)Activator.CreateInstance(typeof(Location<>).MakeGenericType(type));
        }

        /// <summary>This location as one of type T: itself, or a view that converts its value.</summary>
        internal Location<T> As<T>()
        {
            return this as Location<T> ?? new DelegateLocation<T>(() => (T)Conversion.To(ValueObject, typeof(T)), value => ValueObject = value);
        }
    }

    public class Location<T> : Location
    {
        private T value;

        public virtual T Value
        {
            get { return value; }
            set { this.value = value; }
        }

        internal override object ValueObject
        {
            get { return Value; }
            set { Value = (T)Conversion.To(value, typeof(T)); }
        }
    }

    /// <summary>A location that reads and writes through the compiled root's get and set methods.</summary>
    internal sealed class DelegateLocation<T> : Location<T>
    {
        private readonly Func<T> get;
        private readonly Action<T> set;

        public DelegateLocation(Func<T> get, Action<T> set)
        {
            this.get = get;
            this.set = set;
        }

        public override T Value
        {
            get { return get(); }
            set { set(value); }
        }
    }

    /// <summary>Conversions that the interpreter needs between a value and a declared type.</summary>
    internal static class Conversion
    {
        public static object To(object value, Type type)
        {
            if (value == null)
            {
                return type.IsValueType ? Activator.CreateInstance(type) : null;
            }
            if (type.IsInstanceOfType(value))
            {
                return value;
            }
            if (value is Location location)
            {
                return To(location.ValueObject, type);
            }
            if (type.IsEnum)
            {
                return value is string text ? Enum.Parse(type, text) : Enum.ToObject(type, value);
            }
            if (type == typeof(string))
            {
                return value.ToString();
            }
            return Convert.ChangeType(value, type, Globalization.CultureInfo.InvariantCulture);
        }
    }
}
