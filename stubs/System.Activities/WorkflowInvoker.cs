// Stand-in of the workflow engine (System.Activities): how a host runs an activity.
using System.Collections.Generic;

namespace System.Activities
{
    public static class WorkflowInvoker
    {
        /// <summary>Runs the activity with the given In argument values and returns its Out arguments.</summary>
        public static IDictionary<string, object> Invoke(Activity workflow, IDictionary<string, object> inputs)
        {
            return workflow.RunImplementation(null, inputs ?? new Dictionary<string, object>());
        }
    }
}
