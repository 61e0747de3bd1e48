using System;
using System.Activities;
using System.Activities.Debugger;
using System.Activities.Expressions;
using System.Activities.XamlIntegration;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq.Expressions;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Namespace_ba49
{
    public partial class NavigateToTaskTray_Expressions : ICompiledExpressionRoot 
    {
        private System.Activities.Activity rootActivity;
        
        private object dataContextActivities;
        
        private bool forImplementation;

        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", MessageId="0", Justification="Generated code")]
        public NavigateToTaskTray_Expressions(System.Activities.Activity rootActivity)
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
                this.dataContextActivities = RuntimeHelpers.GetObjectValue(NavigateToTaskTray_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(this.rootActivity, this.forImplementation));
            }
            if ((expressionId == 0))
            {
                CompiledDataContext[] contextArr_0 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_0[0] == null))
                {
                    contextArr_0[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_0[0]).ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                CompiledDataContext[] contextArr_1 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_1[0] == null))
                {
                    contextArr_1[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_1[0]).ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                CompiledDataContext[] contextArr_2 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_2[0] == null))
                {
                    contextArr_2[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_2[0]).ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                CompiledDataContext[] contextArr_3 = NavigateToTaskTray_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_3[1] == null))
                {
                    contextArr_3[1] = new NavigateToTaskTray_Expressions_TypedDataContext2(locations, activityContext, true);
                }
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable = (NavigateToTaskTray_Expressions_TypedDataContext2)contextArr_3[1];
                return contextVariable.GetLocation<string>(new System.Func<string>(contextVariable.ValueType___Expr3Get), new System.Action<string>(contextVariable.ValueType___Expr3Set), expressionId, rootActivity, activityContext);
            }
            if ((expressionId == 4))
            {
                CompiledDataContext[] contextArr_4 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_4[0] == null))
                {
                    contextArr_4[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_4[0]).ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                CompiledDataContext[] contextArr_5 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_5[0] == null))
                {
                    contextArr_5[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_5[0]).ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                CompiledDataContext[] contextArr_6 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_6[0] == null))
                {
                    contextArr_6[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_6[0]).ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                CompiledDataContext[] contextArr_7 = NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_7[0] == null))
                {
                    contextArr_7[0] = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                }
                return ((NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly)contextArr_7[0]).ValueType___Expr7Get();
            }
            if ((expressionId == 8))
            {
                CompiledDataContext[] contextArr_8 = NavigateToTaskTray_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(RuntimeHelpers.GetObjectValue(this.dataContextActivities), activityContext, this.rootActivity, this.forImplementation, 2);
                if ((contextArr_8[1] == null))
                {
                    contextArr_8[1] = new NavigateToTaskTray_Expressions_TypedDataContext2(locations, activityContext, true);
                }
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable_2 = (NavigateToTaskTray_Expressions_TypedDataContext2)contextArr_8[1];
                return contextVariable_2.GetLocation<string>(new System.Func<string>(contextVariable_2.ValueType___Expr8Get), new System.Action<string>(contextVariable_2.ValueType___Expr8Set), expressionId, rootActivity, activityContext);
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
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable.ValueType___Expr0Get();
            }
            if ((expressionId == 1))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_2.ValueType___Expr1Get();
            }
            if ((expressionId == 2))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_4.ValueType___Expr2Get();
            }
            if ((expressionId == 3))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable_6 = new NavigateToTaskTray_Expressions_TypedDataContext2(locations, true);
                return contextVariable_6.GetLocation<string>(new System.Func<string>(contextVariable_6.ValueType___Expr3Get), new System.Action<string>(contextVariable_6.ValueType___Expr3Set));
            }
            if ((expressionId == 4))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_8.ValueType___Expr4Get();
            }
            if ((expressionId == 5))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_10 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_10.ValueType___Expr5Get();
            }
            if ((expressionId == 6))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_12.ValueType___Expr6Get();
            }
            if ((expressionId == 7))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                return contextVariable_14.ValueType___Expr7Get();
            }
            if ((expressionId == 8))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable_16 = new NavigateToTaskTray_Expressions_TypedDataContext2(locations, true);
                return contextVariable_16.GetLocation<string>(new System.Func<string>(contextVariable_16.ValueType___Expr8Get), new System.Action<string>(contextVariable_16.ValueType___Expr8Set));
            }
            return null;
        }
        
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [GeneratedCode("System.Activities", "4.0.0.0")]
        public bool CanExecuteExpression(string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId)
        {
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "__QuabeDex.NavigateToTaskTray__.CompilationFlags.EnableCurrentDirectoryWrapper", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 0;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 1;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.NavigateToTaskTray, ElvoTix.Activities\").Assembly.Location).Directory.FullName, \"\".Replace(\"\\\"C, System.IO.Path.DirectorySeparatorChar))", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 2;
                    return true;
                }
            }
            if (((isReference == true) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locations, true, 0))
                {
                    expressionId = 3;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"Start - ElvoTix_NavigateToTaskTray\"", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 4;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "\"End - ElvoTix_NavigateToTaskTray\"", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 5;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "__QuabeDex.NavigateToTaskTray__.CompilationFlags.EnableCurrentDirectoryWrapper", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 6;
                    return true;
                }
            }
            if (((isReference == false) 
                        && (0 == Operators.CompareString(expressionText, "____currentDirectory____", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0))
                {
                    expressionId = 7;
                    return true;
                }
            }
            if (((isReference == true) 
                        && (0 == Operators.CompareString(expressionText, "System.Environment.CurrentDirectory", false))))
            {
                if (NavigateToTaskTray_Expressions_TypedDataContext2.Validate(locations, true, 0))
                {
                    expressionId = 8;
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
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable.__Expr0GetTree();
            }
            if ((expressionId == 1))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_2 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_2.__Expr1GetTree();
            }
            if ((expressionId == 2))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_4 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_4.__Expr2GetTree();
            }
            if ((expressionId == 3))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable_6 = new NavigateToTaskTray_Expressions_TypedDataContext2(locationReferences);
                return contextVariable_6.__Expr3GetTree();
            }
            if ((expressionId == 4))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_8 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_8.__Expr4GetTree();
            }
            if ((expressionId == 5))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_10 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_10.__Expr5GetTree();
            }
            if ((expressionId == 6))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_12 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_12.__Expr6GetTree();
            }
            if ((expressionId == 7))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly contextVariable_14 = new NavigateToTaskTray_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                return contextVariable_14.__Expr7GetTree();
            }
            if ((expressionId == 8))
            {
                NavigateToTaskTray_Expressions_TypedDataContext2 contextVariable_16 = new NavigateToTaskTray_Expressions_TypedDataContext2(locationReferences);
                return contextVariable_16.__Expr8GetTree();
            }
            return null;
        }
    }
}
