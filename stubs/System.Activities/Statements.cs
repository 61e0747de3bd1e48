// Stand-in of the workflow engine (System.Activities): the statements that the library's trees use.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Reflection;

namespace System.Activities.Statements
{
    public sealed class Sequence : Activity
    {
        public Collection<Variable> Variables { get; } = new Collection<Variable>();

        public Collection<Activity> Activities { get; } = new Collection<Activity>();

        /// <summary>The variables join the scope in order; their defaults see the scope's own variables.</summary>
        protected internal override void Execute(ActivityContext context)
        {
            ActivityContext scope = context;
            var declared = new List<Location>();
            foreach (Variable variable in Variables)
            {
                Location location = Location.Create(variable.Type);
                declared.Add(location);
                scope = scope.With(variable, location);
            }
            for (int i = 0; i < Variables.Count; i++)
            {
                if (Variables[i].DefaultActivity != null)
                {
                    declared[i].ValueObject = Variables[i].DefaultActivity.EvaluateObject(scope);
                }
            }
            foreach (Activity activity in Activities)
            {
                scope.Run(activity);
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
            context.Run(context.GetValue(Condition) ? Then : Else);
        }
    }

    public sealed class Assign : Activity
    {
        public OutArgument To { get; set; }

        public InArgument Value { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            object value = Value.EvaluateValue(context, null);
            To.GetLocation(context, null).ValueObject = value;
        }
    }

    public class Catch
    {
        internal virtual Type ExceptionType => typeof(Exception);

        internal virtual void Handle(ActivityContext context, Exception exception)
        {
        }
    }

    public sealed class Catch<TException> : Catch where TException : Exception
    {
        public ActivityAction<TException> Action { get; set; }

        internal override Type ExceptionType => typeof(TException);

        internal override void Handle(ActivityContext context, Exception exception)
        {
            context.WithHandledException(exception).Invoke(Action, (TException)exception);
        }
    }

    public sealed class TryCatch : Activity
    {
        public Activity Try { get; set; }

        public Collection<Catch> Catches { get; } = new Collection<Catch>();

        public Activity Finally { get; set; }

        /// <summary>The first Catch whose type fits handles the error; Finally runs on every path.</summary>
        protected internal override void Execute(ActivityContext context)
        {
            try
            {
                try
                {
                    context.Run(Try);
                }
                catch (Exception exception)
                {
                    // This takes the first Catch in list order whose type fits. System.Activities
                    // picks the Catch with the most derived matching exception type, so here a
                    // Catch<Exception> listed first shadows every later Catch.
                    Catch handler = Catches.FirstOrDefault(c => c.ExceptionType.IsInstanceOfType(exception));
                    if (handler == null)
                    {
                        throw;
                    }
                    handler.Handle(context, exception);
                }
            }
            finally
            {
                context.Run(Finally);
            }
        }
    }

    public sealed class Rethrow : Activity
    {
        protected internal override void Execute(ActivityContext context)
        {
            if (context.HandledException == null)
            {
                throw new InvalidOperationException("Rethrow runs only inside a Catch.");
            }
            ActivityContext.Rethrow(context.HandledException);
        }
    }

    public sealed class Throw : Activity
    {
        public InArgument<Exception> Exception { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            throw context.GetValue(Exception);
        }
    }

    public sealed class Delay : Activity
    {
        public InArgument<TimeSpan> Duration { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            // This blocks the running thread for the whole duration, while the System.Activities
            // Delay sets a timer and lets the workflow go idle.
            Threading.Thread.Sleep(context.GetValue(Duration));
        }
    }

    public sealed class WriteLine : Activity
    {
        public InArgument<IO.TextWriter> TextWriter { get; set; }

        public InArgument<string> Text { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            (context.GetValue(TextWriter) ?? Console.Out).WriteLine(context.GetValue(Text));
        }
    }

    /// <summary>Calls a static method of TargetType or an instance method of TargetObject, by name and argument types.</summary>
    public sealed class InvokeMethod : Activity
    {
        public string MethodName { get; set; }

        public InArgument TargetObject { get; set; }

        public Type TargetType { get; set; }

        public Collection<Argument> Parameters { get; } = new Collection<Argument>();

        public OutArgument Result { get; set; }

        /// <summary>
        /// This is stored and never read here: the method runs synchronously on the current thread
        /// even when it is true, unlike System.Activities, which then runs the method on another
        /// thread.
        /// </summary>
        public bool RunAsynchronously { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            object target = TargetObject?.EvaluateValue(context, null);
            Type type = TargetType ?? target?.GetType() ?? throw new InvalidOperationException($"InvokeMethod '{MethodName}' has no target.");
            var values = Parameters.Select(p => p is OutArgument ? null : p.EvaluateValue(context, null)).ToArray();
            BindingFlags flags = BindingFlags.Public | (target == null ? BindingFlags.Static : BindingFlags.Instance);
            MethodInfo method = type.GetMethods(flags).FirstOrDefault(m => m.Name == MethodName && Fits(m.GetParameters()))
                ?? throw new MissingMethodException(type.FullName, MethodName);
            object result;
            try
            {
                result = method.Invoke(target, values);
            }
            catch (TargetInvocationException exception)
            {
                ActivityContext.Rethrow(exception.InnerException);
                throw;
            }
            for (int i = 0; i < Parameters.Count; i++)
            {
                if (!(Parameters[i] is InArgument))
                {
                    Parameters[i].GetLocation(context, null).ValueObject = values[i];
                }
            }
            if (Result?.ExpressionActivity != null)
            {
                Result.GetLocation(context, null).ValueObject = result;
            }
        }

        private bool Fits(ParameterInfo[] parameters)
        {
            if (parameters.Length != Parameters.Count)
            {
                return false;
            }
            for (int i = 0; i < parameters.Length; i++)
            {
                Type type = parameters[i].ParameterType;
                bool byReference = type.IsByRef;
                if (byReference != !(Parameters[i] is InArgument) || !(byReference ? type.GetElementType() : type).IsAssignableFrom(Parameters[i].ArgumentType))
                {
                    return false;
                }
            }
            return true;
        }
    }

    public sealed class AddToCollection<T> : Activity
    {
        public InArgument<ICollection<T>> Collection { get; set; }

        public InArgument<T> Item { get; set; }

        protected internal override void Execute(ActivityContext context)
        {
            context.GetValue(Collection).Add(context.GetValue(Item));
        }
    }
}
