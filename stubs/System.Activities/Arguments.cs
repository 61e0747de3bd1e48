// Stand-in of the workflow engine (System.Activities): arguments and delegates.
using System.Activities.Expressions;

namespace System.Activities
{
    public abstract class Argument
    {
        public int EvaluationOrder { get; set; } = -1;

        internal abstract Activity ExpressionActivity { get; }

        internal abstract Type ArgumentType { get; }

        /// <summary>The value of an In argument; <paramref name="owner"/> is the activity that holds it.</summary>
        internal object EvaluateValue(ActivityContext context, Activity owner)
        {
            Activity expression = ExpressionActivity;
            if (expression == null)
            {
                return Conversion.To(null, ArgumentType);
            }
            return context.EvaluateFor(owner, expression);
        }

        /// <summary>The location that an Out or InOut argument writes to.</summary>
        internal Location GetLocation(ActivityContext context, Activity owner)
        {
            return (Location)context.EvaluateFor(owner, ExpressionActivity);
        }
    }

    public abstract class InArgument : Argument
    {
    }

    public sealed class InArgument<T> : InArgument
    {
        public InArgument()
        {
        }

        public InArgument(T constValue)
        {
            Expression = new Literal<T> { Value = constValue };
        }

        public InArgument(Activity<T> expression)
        {
            Expression = expression;
        }

        public Activity<T> Expression { get; set; }

        internal override Activity ExpressionActivity => Expression;

        internal override Type ArgumentType => typeof(T);

        /// <summary>
        /// Only this conversion, from an Activity&lt;T&gt;, is defined here; System.Activities also
        /// converts a constant T, a Variable and a DelegateArgument implicitly into an
        /// InArgument&lt;T&gt;.
        /// </summary>
        public static implicit operator InArgument<T>(Activity<T> expression)
        {
            return new InArgument<T>(expression);
        }
    }

    public abstract class OutArgument : Argument
    {
    }

    public sealed class OutArgument<T> : OutArgument
    {
        public OutArgument()
        {
        }

        public OutArgument(Activity<Location<T>> expression)
        {
            Expression = expression;
        }

        public OutArgument(Variable variable)
        {
            Expression = new VariableReference<T> { Variable = variable };
        }

        public Activity<Location<T>> Expression { get; set; }

        internal override Activity ExpressionActivity => Expression;

        internal override Type ArgumentType => typeof(T);
    }

    /// <summary>
    /// Here this type has only the Expression property, while System.Activities also gives
    /// InOutArgument&lt;T&gt; constructors and an implicit conversion from a Variable.
    /// </summary>
    public sealed class InOutArgument<T> : Argument
    {
        public Activity<Location<T>> Expression { get; set; }

        internal override Activity ExpressionActivity => Expression;

        internal override Type ArgumentType => typeof(T);
    }

    public abstract class ActivityDelegate
    {
        public string DisplayName { get; set; }

        public Activity Handler { get; set; }
    }

    public sealed class ActivityAction : ActivityDelegate
    {
    }

    public sealed class ActivityAction<T> : ActivityDelegate
    {
        public DelegateInArgument<T> Argument { get; set; }
    }

    public sealed class ActivityFunc<TResult> : ActivityDelegate
    {
    }
}
