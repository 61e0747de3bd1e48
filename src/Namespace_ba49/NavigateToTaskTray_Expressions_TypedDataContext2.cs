using System;
using System.Activities;
using System.Activities.XamlIntegration;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq.Expressions;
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
        private class NavigateToTaskTray_Expressions_TypedDataContext2 : NavigateToTaskTray_Expressions_TypedDataContext1 
        {
            private int locationsOffset;
            
            private static int expectedLocationsCount;
            
            public NavigateToTaskTray_Expressions_TypedDataContext2(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext2(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext2(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string ____currentDirectory____
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(1 + locationsOffset)));
                }
                set
                {
                    SetVariableValue(checked(1 + locationsOffset), value);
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

            internal Expression __Expr3GetTree()
            {
                Expression<Func<string>> exprTree = () => System.Environment.CurrentDirectory;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr3Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.Environment.CurrentDirectory;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr3Get()
            {
                GetValueTypeValues();
                return __Expr3Get();
            }
            
            [System.Diagnostics.DebuggerHidden]
            public void __Expr3Set( string value)
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                System.Environment.CurrentDirectory = value;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public void ValueType___Expr3Set( string value)
            {
                GetValueTypeValues();
                __Expr3Set(value);
                SetValueTypeValues();
            }

            internal Expression __Expr8GetTree()
            {
                Expression<Func<string>> exprTree = () => System.Environment.CurrentDirectory;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr8Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.Environment.CurrentDirectory;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr8Get()
            {
                GetValueTypeValues();
                return __Expr8Get();
            }
            
            [System.Diagnostics.DebuggerHidden]
            public void __Expr8Set( string value)
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                System.Environment.CurrentDirectory = value;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public void ValueType___Expr8Set( string value)
            {
                GetValueTypeValues();
                __Expr8Set(value);
                SetValueTypeValues();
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
                return NavigateToTaskTray_Expressions_TypedDataContext1.Validate(locationReferences, false, offset);
            }
        }
    }
}
