using System;
using System.Activities;
using System.Activities.XamlIntegration;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Runtime.CompilerServices;

namespace Namespace_ba49
{
    public partial class NavigateToTaskTray_Expressions : ICompiledExpressionRoot 
    {
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class NavigateToTaskTray_Expressions_TypedDataContext4 : NavigateToTaskTray_Expressions_TypedDataContext2 
        {
            private int locationsOffset;
            
            private static int expectedLocationsCount;
            
            public NavigateToTaskTray_Expressions_TypedDataContext4(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext4(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public NavigateToTaskTray_Expressions_TypedDataContext4(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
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
                    if ((locationReferences.Count < 2))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                return NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locationReferences, false, offset);
            }
        }
    }
}
