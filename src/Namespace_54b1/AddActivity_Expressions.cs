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

namespace Namespace_54b1
{
    public partial class AddActivity_Expressions : ICompiledExpressionRoot 
    {
        private System.Activities.Activity rootActivity;
        
        private object dataContextActivities;
        
        private bool forImplementation;

        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
        public AddActivity_Expressions(System.Activities.Activity rootActivity)
        {
            forImplementation = true;
            if ((rootActivity == null))
            {
                throw new System.ArgumentNullException("rootActivity");
            }
            this.rootActivity = rootActivity;
        }
        
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public string GetLanguage()
        {
            return "VB";
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public object InvokeExpression(int expressionId, IList<LocationReference> locations, ActivityContext activityContext)
        {
            if ((this.dataContextActivities == null))
            {
                this.dataContextActivities = RuntimeHelpers.GetObjectValue(AddActivity_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(this.rootActivity, this.forImplementation));
            }
            if ((expressionId == 0))
            {
                CompiledDataContext[] contextArr_0 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_0[0] == null))
                {
                    contextArr_0[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_0[0]).ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                CompiledDataContext[] contextArr_1 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_1[0] == null))
                {
                    contextArr_1[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_1[0]).ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                CompiledDataContext[] contextArr_2 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_2[0] == null))
                {
                    contextArr_2[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_2[0]).ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                CompiledDataContext[] contextArr_3 = AddActivity_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_3[1] == null))
                {
                    contextArr_3[1] = new AddActivity_Expressions_TypedDataContext2(locations, activityContext, true);
                }
                AddActivity_Expressions_TypedDataContext2 contextVariable = (AddActivity_Expressions_TypedDataContext2)contextArr_3[1];
                return contextVariable.GetLocation<string>(new System.Func<string>(contextVariable.ValueType___Expr3Get), new System.Action<string>(contextVariable.ValueType___Expr3Set), expressionId, rootActivity, activityContext);
            }
            if ((expressionId == 4))
            {
                CompiledDataContext[] contextArr_4 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_4[0] == null))
                {
                    contextArr_4[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_4[0]).ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                CompiledDataContext[] contextArr_5 = AddActivity_Expressions_TypedDataContext4_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_5[2] == null))
                {
                    contextArr_5[2] = new AddActivity_Expressions_TypedDataContext4_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext4_ForReadOnly)contextArr_5[2]).ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                CompiledDataContext[] contextArr_6 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_6[0] == null))
                {
                    contextArr_6[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_6[0]).ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                CompiledDataContext[] contextArr_7 = AddActivity_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_7[0] == null))
                {
                    contextArr_7[0] = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((AddActivity_Expressions_TypedDataContext2_ForReadOnly)contextArr_7[0]).ValueType___Expr7Get();
            }
            return null;
        }
        
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public object InvokeExpression(int expressionId, IList<Location> locations)
        {
            if ((expressionId == 0))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable.ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_2.ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_4.ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                AddActivity_Expressions_TypedDataContext2 contextVariable_6 = new AddActivity_Expressions_TypedDataContext2(locations, true);
                return contextVariable_6.GetLocation<string>(new System.Func<string>(contextVariable_6.ValueType___Expr3Get), new System.Action<string>(contextVariable_6.ValueType___Expr3Set));
            }
            if ((expressionId == 4))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_8.ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                AddActivity_Expressions_TypedDataContext4_ForReadOnly contextVariable_10 = new AddActivity_Expressions_TypedDataContext4_ForReadOnly(locations, true);
                return contextVariable_10.ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_12.ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_14.ValueType___Expr7Get();
            }
            return null;
        }
        
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public bool CanExecuteExpression(string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId)
        {
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "__QuabeDex.AddActivity__.CompilationFlags.EnableCurrentDirectoryWrapper", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 0;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 1;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.AddActivity, ElvoTix.Activities\").Assembly.Location).Directory.FullName, \"\".Replace(\"\\\"C, System.IO.Path.DirectorySeparatorChar))", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 2;
                    return true;
                }
            }
            if (((isReference == true) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2.Validate(locations, true, 0))
                {
                    expressionId = 3;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"Start - ElvoTix_AddActivity\"", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 4;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "String.Format(\"<webctrl aaname='{0}' tag='INPUT' type='checkbox' />\", in_Recipient)", false))))
            {
                if (AddActivity_Expressions_TypedDataContext4_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 5;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"End - ElvoTix_AddActivity\"", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 6;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "____currentDirectory____", false))))
            {
                if (AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 7;
                    return true;
                }
            }
            expressionId = -1;
            
            return false;
        }
        
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public IList<string> GetRequiredLocations(int expressionId)
        {
            List<string> references = new List<string>();
            if ((expressionId == 5))
            {
                references.Add("in_Recipient");
            }
            if ((expressionId == 7))
            {
                references.Add("____currentDirectory____");
            }
            return references;
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public System.Linq.Expressions.Expression GetExpressionTreeForExpression(int expressionId, IList<LocationReference> locationReferences)
        {
            if ((expressionId == 0))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable.__Expr0GetTree();
            }
            if ((expressionId == 1))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_2.__Expr1GetTree();
            }
            if ((expressionId == 2))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_4.__Expr2GetTree();
            }
            if ((expressionId == 3))
            {
                AddActivity_Expressions_TypedDataContext2 contextVariable_6 = new AddActivity_Expressions_TypedDataContext2(locationReferences);
                return contextVariable_6.__Expr3GetTree();
            }
            if ((expressionId == 4))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_8.__Expr4GetTree();
            }
            if ((expressionId == 5))
            {
                AddActivity_Expressions_TypedDataContext4_ForReadOnly contextVariable_10 = new AddActivity_Expressions_TypedDataContext4_ForReadOnly(locationReferences);
                return contextVariable_10.__Expr5GetTree();
            }
            if ((expressionId == 6))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_12.__Expr6GetTree();
            }
            if ((expressionId == 7))
            {
                AddActivity_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new AddActivity_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_14.__Expr7GetTree();
            }
            return null;
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext0 : CompiledDataContext 
        {
            private int locationsOffset;

            private static int expectedLocationsCount = 0;
            
            public AddActivity_Expressions_TypedDataContext0(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext0(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext0(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            internal static object GetDataContextActivitiesHelper(Activity compiledRoot, bool forImplementation)
            {
                return GetDataContextActivities(compiledRoot, forImplementation);
            }

            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper( object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return GetCompiledDataContextCache(RuntimeHelpers.GetObjectValue(dataContextActivities), activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset( int locationsOffsetValue)
            {
                locationsOffset = locationsOffsetValue;
            }

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 0))
                    {
                        return false;
                    }
                }
                expectedLocationsCount = 0;
                
                return true;
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext0_ForReadOnly : CompiledDataContext 
        {
            private int locationsOffset;

            private static int expectedLocationsCount = 0;
            
            public AddActivity_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext0_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            internal static object GetDataContextActivitiesHelper(Activity compiledRoot, bool forImplementation)
            {
                return GetDataContextActivities(compiledRoot, forImplementation);
            }

            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper( object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return GetCompiledDataContextCache(RuntimeHelpers.GetObjectValue(dataContextActivities), activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset( int locationsOffsetValue)
            {
                locationsOffset = locationsOffsetValue;
            }

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 0))
                    {
                        return false;
                    }
                }
                expectedLocationsCount = 0;
                
                return true;
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext1 : AddActivity_Expressions_TypedDataContext0 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext1(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext1(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext1(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string in_ActivityType
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(0 + locationsOffset)));
                }
                set
                {
                    SetVariableValue(checked(0 + locationsOffset), value);
                }
            }

            protected string in_Recipient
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
                if (checked(((Operators.CompareString(locationReferences[offset + 0].Name, "in_ActivityType", false) != 0) || (locationReferences[offset + 0].Type != typeof(string)))))
                {
                    return false;
                }
                if (checked(((Operators.CompareString(locationReferences[offset + 1].Name, "in_Recipient", false) != 0) || (locationReferences[offset + 1].Type != typeof(string)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext0.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext1_ForReadOnly : AddActivity_Expressions_TypedDataContext0_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext1_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string in_ActivityType
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(0 + locationsOffset)));
                }
            }

            protected string in_Recipient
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
                if (checked(((Operators.CompareString(locationReferences[offset + 0].Name, "in_ActivityType", false) != 0) || (locationReferences[offset + 0].Type != typeof(string)))))
                {
                    return false;
                }
                if (checked(((Operators.CompareString(locationReferences[offset + 1].Name, "in_Recipient", false) != 0) || (locationReferences[offset + 1].Type != typeof(string)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext2 : AddActivity_Expressions_TypedDataContext1 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext2(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext2(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext2(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string ____currentDirectory____
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(2 + locationsOffset)));
                }
                set
                {
                    SetVariableValue(checked(2 + locationsOffset), value);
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

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 3))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 3);
                }
                expectedLocationsCount = 3;
                if (checked(((Operators.CompareString(locationReferences[offset + 2].Name, "____currentDirectory____", false) != 0) || (locationReferences[offset + 2].Type != typeof(string)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext1.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext2_ForReadOnly : AddActivity_Expressions_TypedDataContext1_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext2_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string ____currentDirectory____
            {
                get
                {
                    return Conversions.ToString(GetVariableValue(checked(2 + locationsOffset)));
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
                Expression<Func<string>> exprTree = () => System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.AddActivity, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr2Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.AddActivity, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr2Get()
            {
                GetValueTypeValues();
                return __Expr2Get();
            }

            internal Expression __Expr4GetTree()
            {
                Expression<Func<object>> exprTree = () => "Start - ElvoTix_AddActivity";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr4Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "Start - ElvoTix_AddActivity";
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr4Get()
            {
                GetValueTypeValues();
                return __Expr4Get();
            }

            internal Expression __Expr6GetTree()
            {
                Expression<Func<object>> exprTree = () => "End - ElvoTix_AddActivity";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr6Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "End - ElvoTix_AddActivity";
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr6Get()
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
                    if ((locationReferences.Count < 3))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 3);
                }
                expectedLocationsCount = 3;
                if (checked(((Operators.CompareString(locationReferences[offset + 2].Name, "____currentDirectory____", false) != 0) || (locationReferences[offset + 2].Type != typeof(string)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext3_ForReadOnly : AddActivity_Expressions_TypedDataContext2_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext3_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected object ContextTarget
            {
                get
                {
                    return GetVariableValue(checked(3 + locationsOffset));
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
                    if ((locationReferences.Count < 4))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 4);
                }
                expectedLocationsCount = 4;
                if (checked(((Operators.CompareString(locationReferences[offset + 3].Name, "ContextTarget", false) != 0) || (locationReferences[offset + 3].Type != typeof(object)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class AddActivity_Expressions_TypedDataContext4_ForReadOnly : AddActivity_Expressions_TypedDataContext3_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public AddActivity_Expressions_TypedDataContext4_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext4_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public AddActivity_Expressions_TypedDataContext4_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected global::UiPath.Core.Activities.IPlaceholderResolver andArgumentResolver
            {
                get
                {
                    return ((global::UiPath.Core.Activities.IPlaceholderResolver)(GetVariableValue(checked(4 + locationsOffset))));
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

            internal Expression __Expr5GetTree()
            {
                Expression<Func<string>> exprTree = () => String.Format("<webctrl aaname='{0}' tag='INPUT' type='checkbox' />", in_Recipient);
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr5Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return String.Format("<webctrl aaname='{0}' tag='INPUT' type='checkbox' />", in_Recipient);
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr5Get()
            {
                GetValueTypeValues();
                return __Expr5Get();
            }

            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if (validateLocationCount)
                {
                    if ((locationReferences.Count < 5))
                    {
                        return false;
                    }
                    offset = checked(locationReferences.Count - 5);
                }
                expectedLocationsCount = 5;
                if (checked(((Operators.CompareString(locationReferences[offset + 4].Name, "andArgumentResolver", false) != 0) || (locationReferences[offset + 4].Type != typeof(global::UiPath.Core.Activities.IPlaceholderResolver)))))
                {
                    return false;
                }
                return AddActivity_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
    }
}
