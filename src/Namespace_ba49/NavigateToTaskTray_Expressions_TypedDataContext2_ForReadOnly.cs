using System;
using System.Activities;
using System.Activities.XamlIntegration;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Namespace_ba49
{
    public partial class NavigateToTaskTray_Expressions : ICompiledExpressionRoot 
    {
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly : NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly 
        {
            private int locationsOffset;
            
            private static int expectedLocationsCount;
            
            public NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string ____currentDirectory____
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(1 + locationsOffset)));
                }
            }

            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper( object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return GetCompiledDataContextCache(RuntimeHelpers.GetObjectValue(dataContextActivities), activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset( int locationsOffsetValue)
            {
                locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(locationsOffset);
            }

            internal Expression __Expr0GetTree()
            {
                Expression<Func<bool>> exprTree = () => true;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public bool __Expr0Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return true;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public bool ValueType___Expr0Get()
            {
                GetValueTypeValues();
                return __Expr0Get();
            }

            internal Expression __Expr1GetTree()
            {
                Expression<Func<string>> exprTree = () => System.Environment.CurrentDirectory;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr1Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.Environment.CurrentDirectory;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr1Get()
            {
                GetValueTypeValues();
                return __Expr1Get();
            }

            internal Expression __Expr2GetTree()
            {
                Expression<Func<string>> exprTree = () => System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.NavigateToTaskTray, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr2Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.NavigateToTaskTray, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr2Get()
            {
                GetValueTypeValues();
                return __Expr2Get();
            }

            internal Expression __Expr4GetTree()
            {
                Expression<Func<object>> exprTree = () => "Start - ElvoTix_NavigateToTaskTray";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr4Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "Start - ElvoTix_NavigateToTaskTray";
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr4Get()
            {
                GetValueTypeValues();
                return __Expr4Get();
            }

            internal Expression __Expr5GetTree()
            {
                Expression<Func<object>> exprTree = () => "End - ElvoTix_NavigateToTaskTray";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr5Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "End - ElvoTix_NavigateToTaskTray";
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr5Get()
            {
                GetValueTypeValues();
                return __Expr5Get();
            }

            internal Expression __Expr6GetTree()
            {
                Expression<Func<bool>> exprTree = () => true;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public bool __Expr6Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return true;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public bool ValueType___Expr6Get()
            {
                GetValueTypeValues();
                return __Expr6Get();
            }

            internal Expression __Expr7GetTree()
            {
                Expression<Func<string>> exprTree = () => ____currentDirectory____;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr7Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return ____currentDirectory____;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr7Get()
            {
                GetValueTypeValues();
                return __Expr7Get();
            }

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 2))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                if (checked(((Operators.CompareString(locationReferences[offset + 1].Name, "____currentDirectory____", false) != 0) || (locationReferences[offset + 1].Type != typeof(string)))))
                {
                    return false;
                }
                return NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
    }
}
