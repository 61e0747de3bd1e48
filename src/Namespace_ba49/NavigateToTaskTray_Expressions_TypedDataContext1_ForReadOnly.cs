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
        private class NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly : NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string in_TrayName
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(0 + locationsOffset)));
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

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 1))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 1);
                }
                expectedLocationsCount = 1;
                if (checked(((Operators.CompareString(locationReferences[offset + 0].Name, "in_TrayName", false) != 0) || (locationReferences[offset + 0].Type != typeof(string)))))
                {
                    return false;
                }
                return NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
    }
}
