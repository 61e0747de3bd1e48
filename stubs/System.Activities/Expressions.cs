// Stand-in of the workflow engine (System.Activities): expression activities and design-time data.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Activities.XamlIntegration;

namespace System.Activities.Expressions
{
    public sealed class Literal<T> : Activity<T>
    {
        public T Value { get; set; }

        protected internal override T Evaluate(ActivityContext context)
        {
            return Value;
        }
    }

    public sealed class VariableReference<T> : Activity<Location<T>>
    {
        public Variable Variable { get; set; }

        protected internal override Location<T> Evaluate(ActivityContext context)
        {
            return context.GetLocation(Variable).As<T>();
        }
    }

    /// <summary>A new object of the type, made by the constructor that takes the values of the arguments.</summary>
    public sealed class New<TResult> : Activity<TResult>
    {
        public Collection<Argument> Arguments { get; } = new Collection<Argument>();

        protected internal override TResult Evaluate(ActivityContext context)
        {
            return (TResult)Activator.CreateInstance(typeof(TResult), Arguments.Select(a => a.EvaluateValue(context, null)).ToArray());
        }
    }

    /// <summary>Design-time data: which assembly the expressions were compiled against. Only stored.</summary>
    public class AssemblyReference
    {
        public Reflection.AssemblyName AssemblyName { get; set; }

        public Reflection.Assembly Assembly { get; set; }

        public string ExtensionPackagePath { get; set; }

        public string ExtensionPackageName { get; set; }
    }

    /// <summary>Design-time data: the namespaces and references of the expressions. The stand-in needs neither.</summary>
    public static class TextExpression
    {
        public static void SetNamespacesForImplementation(object target, IList<string> namespaceNames)
        {
        }

        public static void SetReferencesForImplementation(object target, IList<AssemblyReference> assemblyReferences)
        {
        }
    }

    public static class CompiledExpressionInvoker
    {
        /// <summary>The root serves the Visual Basic expressions inside the activity's implementation.</summary>
        public static void SetCompiledExpressionRootForImplementation(object target, ICompiledExpressionRoot compiledExpressionRoot)
        {
            ((Activity)target).CompiledRoot = compiledExpressionRoot;
        }
    }
}

namespace Microsoft.VisualBasic.Activities
{
    using System.Activities;

    /// <summary>A Visual Basic value expression, served by the compiled root of the running workflow.</summary>
    public sealed class VisualBasicValue<TResult> : Activity<TResult>
    {
        public VisualBasicValue()
        {
        }

        public VisualBasicValue(string expressionText)
        {
            ExpressionText = expressionText;
        }

        public string ExpressionText { get; set; }

        protected internal override TResult Evaluate(ActivityContext context)
        {
            return (TResult)Conversion.To(context.EvaluateText(ExpressionText, false), typeof(TResult));
        }
    }

    /// <summary>A Visual Basic reference expression: yields the location that it names.</summary>
    public sealed class VisualBasicReference<TResult> : Activity<Location<TResult>>
    {
        public VisualBasicReference()
        {
        }

        public VisualBasicReference(string expressionText)
        {
            ExpressionText = expressionText;
        }

        public string ExpressionText { get; set; }

        protected internal override Location<TResult> Evaluate(ActivityContext context)
        {
            return ((Location)context.EvaluateText(ExpressionText, true)).As<TResult>();
        }
    }
}
