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

namespace QuabeDex
{
    public partial class SetTaskStatus_Expressions : ICompiledExpressionRoot 
    {
        private System.Activities.Activity rootActivity;
        
        private object dataContextActivities;
        
        private bool forImplementation;

        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
        public SetTaskStatus_Expressions(System.Activities.Activity rootActivity)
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
                this.dataContextActivities = RuntimeHelpers.GetObjectValue(SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(this.rootActivity, this.forImplementation));
            }
            if ((expressionId == 0))
            {
                CompiledDataContext[] contextArr_0 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_0[0] == null))
                {
                    contextArr_0[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_0[0]).ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                CompiledDataContext[] contextArr_1 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_1[0] == null))
                {
                    contextArr_1[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_1[0]).ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                CompiledDataContext[] contextArr_2 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_2[0] == null))
                {
                    contextArr_2[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_2[0]).ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                CompiledDataContext[] contextArr_3 = SetTaskStatus_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_3[1] == null))
                {
                    contextArr_3[1] = new SetTaskStatus_Expressions_TypedDataContext2(locations, activityContext, true);
                }
                SetTaskStatus_Expressions_TypedDataContext2 contextVariable = (SetTaskStatus_Expressions_TypedDataContext2)contextArr_3[1];
                return contextVariable.GetLocation<string>(new System.Func<string>(contextVariable.ValueType___Expr3Get), new System.Action<string>(contextVariable.ValueType___Expr3Set), expressionId, rootActivity, activityContext);
            }
            if ((expressionId == 4))
            {
                CompiledDataContext[] contextArr_4 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_4[0] == null))
                {
                    contextArr_4[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_4[0]).ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                CompiledDataContext[] contextArr_5 = SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_5[2] == null))
                {
                    contextArr_5[2] = new SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly)contextArr_5[2]).ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                CompiledDataContext[] contextArr_6 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_6[0] == null))
                {
                    contextArr_6[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_6[0]).ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                CompiledDataContext[] contextArr_7 = SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 3);
                if ((contextArr_7[0] == null))
                {
                    contextArr_7[0] = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly)contextArr_7[0]).ValueType___Expr7Get();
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
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable.ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_2.ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_4.ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                SetTaskStatus_Expressions_TypedDataContext2 contextVariable_6 = new SetTaskStatus_Expressions_TypedDataContext2(locations, true);
                return contextVariable_6.GetLocation<string>(new System.Func<string>(contextVariable_6.ValueType___Expr3Get), new System.Action<string>(contextVariable_6.ValueType___Expr3Set));
            }
            if ((expressionId == 4))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_8.ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly contextVariable_10 = new SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                return contextVariable_10.ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_12.ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locations, true);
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
                        && (0 == Operators.CompareString(expressionText, "__QuabeDex.SetTaskStatus__.CompilationFlags.EnableCurrentDirectoryWrapper", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 0;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 1;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.SetTaskStatus, ElvoTix.Activities\").Assembly.Location).Directory.FullName, \"\".Replace(\"\\\"C, System.IO.Path.DirectorySeparatorChar))", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 2;
                    return true;
                }
            }
            if (((isReference == true) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2.Validate(locations, true, 0))
                {
                    expressionId = 3;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"Start - ElvoTix_SetTaskStatus\"", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 4;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"Setting task status to: \"+in_Status", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 5;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"End - ElvoTix_SetTaskStatus\"", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 6;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "____currentDirectory____", false))))
            {
                if (SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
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
                references.Add("in_Status");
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
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable.__Expr0GetTree();
            }
            if ((expressionId == 1))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_2.__Expr1GetTree();
            }
            if ((expressionId == 2))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_4.__Expr2GetTree();
            }
            if ((expressionId == 3))
            {
                SetTaskStatus_Expressions_TypedDataContext2 contextVariable_6 = new SetTaskStatus_Expressions_TypedDataContext2(locationReferences);
                return contextVariable_6.__Expr3GetTree();
            }
            if ((expressionId == 4))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_8.__Expr4GetTree();
            }
            if ((expressionId == 5))
            {
                SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly contextVariable_10 = new SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                return contextVariable_10.__Expr5GetTree();
            }
            if ((expressionId == 6))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_12.__Expr6GetTree();
            }
            if ((expressionId == 7))
            {
                SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_14.__Expr7GetTree();
            }
            return null;
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class SetTaskStatus_Expressions_TypedDataContext0 : CompiledDataContext 
        {
            private int locationsOffset;

            private static int expectedLocationsCount = 0;
            
            public SetTaskStatus_Expressions_TypedDataContext0(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext0(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext0(IList<LocationReference> locationReferences) : 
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
        private class SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly : CompiledDataContext 
        {
            private int locationsOffset;

            private static int expectedLocationsCount = 0;
            
            public SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locationReferences) : 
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
        private class SetTaskStatus_Expressions_TypedDataContext1 : SetTaskStatus_Expressions_TypedDataContext0 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public SetTaskStatus_Expressions_TypedDataContext1(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext1(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext1(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string in_Status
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
                if (checked(((Operators.CompareString(locationReferences[offset + 0].Name, "in_Status", false) != 0) || (locationReferences[offset + 0].Type != typeof(string)))))
                {
                    return false;
                }
                return SetTaskStatus_Expressions_TypedDataContext0.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly : SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected string in_Status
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
                if (checked(((Operators.CompareString(locationReferences[offset + 0].Name, "in_Status", false) != 0) || (locationReferences[offset + 0].Type != typeof(string)))))
                {
                    return false;
                }
                return SetTaskStatus_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class SetTaskStatus_Expressions_TypedDataContext2 : SetTaskStatus_Expressions_TypedDataContext1 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public SetTaskStatus_Expressions_TypedDataContext2(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext2(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext2(IList<LocationReference> locationReferences) : 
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
                return SetTaskStatus_Expressions_TypedDataContext1.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly : SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locationReferences) : 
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
                Expression<Func<string>> exprTree = () => System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.SetTaskStatus, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public string __Expr2Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType("QuabeDex.SetTaskStatus, ElvoTix.Activities").Assembly.Location).Directory.FullName, "".Replace('\\', System.IO.Path.DirectorySeparatorChar));
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public string ValueType___Expr2Get()
            {
                GetValueTypeValues();
                return __Expr2Get();
            }

            internal Expression __Expr4GetTree()
            {
                Expression<Func<object>> exprTree = () => "Start - ElvoTix_SetTaskStatus";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr4Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "Start - ElvoTix_SetTaskStatus";
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr4Get()
            {
                GetValueTypeValues();
                return __Expr4Get();
            }

            internal Expression __Expr6GetTree()
            {
                Expression<Func<object>> exprTree = () => "End - ElvoTix_SetTaskStatus";
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr6Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "End - ElvoTix_SetTaskStatus";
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
                return SetTaskStatus_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private class SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly : SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly 
        {
            private int locationsOffset;

            private static int expectedLocationsCount;
            
            public SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }
            
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset) SetLocationsOffset(checked(locations.Count - expectedLocationsCount));
            }

            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
            public SetTaskStatus_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }

            protected object ContextTarget
            {
                get
                {
                    return GetVariableValue(checked(2 + locationsOffset));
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
                Expression<Func<object>> exprTree = () => "Setting task status to: " + in_Status;
                return RewriteExpressionTree(exprTree);
            }
            
            [System.Diagnostics.DebuggerHidden]
            public object __Expr5Get()
            {
                #pragma warning disable 1591 // disable the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
                return "Setting task status to: " + in_Status;
                #pragma warning restore 1591 // restore the warning "Warning as Error: XXX is missing XML comment for publicly visible type or member 'XXX'"
            }
            
            public object ValueType___Expr5Get()
            {
                GetValueTypeValues();
                return __Expr5Get();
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
                if (checked(((Operators.CompareString(locationReferences[offset + 2].Name, "ContextTarget", false) != 0) || (locationReferences[offset + 2].Type != typeof(object)))))
                {
                    return false;
                }
                return SetTaskStatus_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
    }
}
