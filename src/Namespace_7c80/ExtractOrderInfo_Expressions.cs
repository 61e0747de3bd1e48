using System;
using System.Activities;
using System.Activities.XamlIntegration;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Linq;
using System.Linq.Expressions;
namespace Namespace_7c80
{
    public class ExtractOrderInfo_Expressions : global::System.Activities.XamlIntegration.ICompiledExpressionRoot
    {
        // Fields
        Activity rootActivity;
        object dataContextActivities = null;
        bool forImplementation = true;
        
        // Constructors
        public ExtractOrderInfo_Expressions(Activity rootActivity)
        {
            if (rootActivity == null)
            {
                throw new ArgumentNullException("rootActivity");
            }
            this.rootActivity = rootActivity;
        }
        
        // Methods
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string GetLanguage()
        {
            return "VB";
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public object InvokeExpression(int expressionId, IList<LocationReference> locations, ActivityContext activityContext)
        {
            if (this.dataContextActivities == null)
            {
                this.dataContextActivities = ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(this.rootActivity, this.forImplementation);
            }
            switch (expressionId)
            {
                case 0:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[0] == null)
                    {
                        compiledDataContextCache[0] = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly)compiledDataContextCache[0]).ValueType___Expr0Get();
                }
                case 1:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[0] == null)
                    {
                        compiledDataContextCache[0] = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly)compiledDataContextCache[0]).ValueType___Expr1Get();
                }
                case 2:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[1] == null)
                    {
                        compiledDataContextCache[1] = new ExtractOrderInfo_Expressions_TypedDataContext2(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext2)compiledDataContextCache[1];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr2Get), new Action<string>(typedDataContext.ValueType___Expr2Set), expressionId, this.rootActivity, activityContext);
                }
                case 3:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[2] == null)
                    {
                        compiledDataContextCache[2] = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)compiledDataContextCache[2]).ValueType___Expr3Get();
                }
                case 4:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[2] == null)
                    {
                        compiledDataContextCache[2] = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)compiledDataContextCache[2]).ValueType___Expr4Get();
                }
                case 5:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[2] == null)
                    {
                        compiledDataContextCache[2] = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)compiledDataContextCache[2]).ValueType___Expr5Get();
                }
                case 6:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[3] == null)
                    {
                        compiledDataContextCache[3] = new ExtractOrderInfo_Expressions_TypedDataContext3(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext3 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext3)compiledDataContextCache[3];                    return typedDataContext.GetLocation<global::System.Collections.Generic.Dictionary<string, string>>(new Func<global::System.Collections.Generic.Dictionary<string, string>>(typedDataContext.ValueType___Expr6Get), new Action<global::System.Collections.Generic.Dictionary<string, string>>(typedDataContext.ValueType___Expr6Set), expressionId, this.rootActivity, activityContext);
                }
                case 7:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext4.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[4] == null)
                    {
                        compiledDataContextCache[4] = new ExtractOrderInfo_Expressions_TypedDataContext4(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext4 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext4)compiledDataContextCache[4];                    return typedDataContext.GetLocation<global::System.Data.DataTable>(new Func<global::System.Data.DataTable>(typedDataContext.ValueType___Expr7Get), new Action<global::System.Data.DataTable>(typedDataContext.ValueType___Expr7Set), expressionId, this.rootActivity, activityContext);
                }
                case 8:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[5] == null)
                    {
                        compiledDataContextCache[5] = new ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly)compiledDataContextCache[5]).ValueType___Expr8Get();
                }
                case 9:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[6] == null)
                    {
                        compiledDataContextCache[6] = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly)compiledDataContextCache[6]).ValueType___Expr9Get();
                }
                case 10:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[7] == null)
                    {
                        compiledDataContextCache[7] = new ExtractOrderInfo_Expressions_TypedDataContext8(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext8)compiledDataContextCache[7];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr10Get), new Action<string>(typedDataContext.ValueType___Expr10Set), expressionId, this.rootActivity, activityContext);
                }
                case 11:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext10.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[8] == null)
                    {
                        compiledDataContextCache[8] = new ExtractOrderInfo_Expressions_TypedDataContext10(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext10 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext10)compiledDataContextCache[8];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr11Get), new Action<string>(typedDataContext.ValueType___Expr11Set), expressionId, this.rootActivity, activityContext);
                }
                case 12:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[6] == null)
                    {
                        compiledDataContextCache[6] = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly)compiledDataContextCache[6]).ValueType___Expr12Get();
                }
                case 13:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext8.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[7] == null)
                    {
                        compiledDataContextCache[7] = new ExtractOrderInfo_Expressions_TypedDataContext8(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext8)compiledDataContextCache[7];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr13Get), new Action<string>(typedDataContext.ValueType___Expr13Set), expressionId, this.rootActivity, activityContext);
                }
                case 14:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[2] == null)
                    {
                        compiledDataContextCache[2] = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)compiledDataContextCache[2]).ValueType___Expr14Get();
                }
                case 15:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[2] == null)
                    {
                        compiledDataContextCache[2] = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)compiledDataContextCache[2]).ValueType___Expr15Get();
                }
                case 16:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[0] == null)
                    {
                        compiledDataContextCache[0] = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly)compiledDataContextCache[0]).ValueType___Expr16Get();
                }
                case 17:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext2.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[1] == null)
                    {
                        compiledDataContextCache[1] = new ExtractOrderInfo_Expressions_TypedDataContext2(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext2)compiledDataContextCache[1];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr17Get), new Action<string>(typedDataContext.ValueType___Expr17Set), expressionId, this.rootActivity, activityContext);
                }
                case 18:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[9] == null)
                    {
                        compiledDataContextCache[9] = new ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(locations, activityContext, true);
                    }
                    return ((ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly)compiledDataContextCache[9]).ValueType___Expr18Get();
                }
                case 19:
                {
                    CompiledDataContext[] compiledDataContextCache = ExtractOrderInfo_Expressions_TypedDataContext11.GetCompiledDataContextCacheHelper(this.dataContextActivities, activityContext, this.rootActivity, this.forImplementation, 11);                    if (compiledDataContextCache[10] == null)
                    {
                        compiledDataContextCache[10] = new ExtractOrderInfo_Expressions_TypedDataContext11(locations, activityContext, true);
                    }
                    ExtractOrderInfo_Expressions_TypedDataContext11 typedDataContext = (ExtractOrderInfo_Expressions_TypedDataContext11)compiledDataContextCache[10];                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr19Get), new Action<string>(typedDataContext.ValueType___Expr19Set), expressionId, this.rootActivity, activityContext);
                }
            }
            return null;
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public object InvokeExpression(int expressionId, IList<Location> locations)
        {
            switch (expressionId)
            {
                case 0:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr0Get();
                }
                case 1:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr1Get();
                }
                case 2:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr2Get), new Action<string>(typedDataContext.ValueType___Expr2Set));
                }
                case 3:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr3Get();
                }
                case 4:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr4Get();
                }
                case 5:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr5Get();
                }
                case 6:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3(locations, true);
                    return typedDataContext.GetLocation<global::System.Collections.Generic.Dictionary<string, string>>(new Func<global::System.Collections.Generic.Dictionary<string, string>>(typedDataContext.ValueType___Expr6Get), new Action<global::System.Collections.Generic.Dictionary<string, string>>(typedDataContext.ValueType___Expr6Set));
                }
                case 7:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext4 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext4(locations, true);
                    return typedDataContext.GetLocation<global::System.Data.DataTable>(new Func<global::System.Data.DataTable>(typedDataContext.ValueType___Expr7Get), new Action<global::System.Data.DataTable>(typedDataContext.ValueType___Expr7Set));
                }
                case 8:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr8Get();
                }
                case 9:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr9Get();
                }
                case 10:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr10Get), new Action<string>(typedDataContext.ValueType___Expr10Set));
                }
                case 11:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext10 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext10(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr11Get), new Action<string>(typedDataContext.ValueType___Expr11Set));
                }
                case 12:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr12Get();
                }
                case 13:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr13Get), new Action<string>(typedDataContext.ValueType___Expr13Set));
                }
                case 14:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr14Get();
                }
                case 15:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr15Get();
                }
                case 16:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr16Get();
                }
                case 17:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr17Get), new Action<string>(typedDataContext.ValueType___Expr17Set));
                }
                case 18:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(locations, true);
                    return typedDataContext.ValueType___Expr18Get();
                }
                case 19:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext11 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext11(locations, true);
                    return typedDataContext.GetLocation<string>(new Func<string>(typedDataContext.ValueType___Expr19Get), new Action<string>(typedDataContext.ValueType___Expr19Set));
                }
                }
            return null;
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool CanExecuteExpression(string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId)
        {
            if (((!isReference && string.Equals(expressionText, "System.Environment.CurrentDirectory", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 0;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "new System.IO.FileInfo(System.Type.GetType(\"QuabeDex.ExtractOrderInfo, ElvoTix.Activities\").Assembly.Location).Directory.FullName", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 1;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "System.Environment.CurrentDirectory", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locations, true, 0)))
            {
                expressionId = 2;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "New System.Data.DataTable", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 3;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "\"Start - ElvoTix_ExtractOrderInfo\"", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 4;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "new Dictionary(of string, String)", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 5;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "out_OrderData", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3.Validate(locations, true, 0)))
            {
                expressionId = 6;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "ExtractDataTable", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locations, true, 0)))
            {
                expressionId = 7;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "ExtractDataTable", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 8;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "row(0).ToString", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 9;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "Name", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locations, true, 0)))
            {
                expressionId = 10;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "Data", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext10.Validate(locations, true, 0)))
            {
                expressionId = 11;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "Data", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 12;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "out_OrderData(Name.ToUpper)", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locations, true, 0)))
            {
                expressionId = 13;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "\"Order dump: \"+string.Join(\", \", out_OrderData.Select(Function(x) x.Key+\": \"+x.Value))", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 14;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "\"End - ElvoTix_ExtractOrderInfo\"", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 15;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "____currentDirectory____", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 16;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "System.Environment.CurrentDirectory", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locations, true, 0)))
            {
                expressionId = 17;
                return true;
            }
            if (((!isReference && string.Equals(expressionText, "____currentDirectory____", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly.Validate(locations, true, 0)))
            {
                expressionId = 18;
                return true;
            }
            if (((isReference && string.Equals(expressionText, "System.Environment.CurrentDirectory", StringComparison.Ordinal)) && ExtractOrderInfo_Expressions_TypedDataContext11.Validate(locations, true, 0)))
            {
                expressionId = 19;
                return true;
            }
            expressionId = -1;
            return false;
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public IList<string> GetRequiredLocations(int expressionId)
        {
            switch (expressionId)
            {
                case 6:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("out_OrderData");                    return requiredLocations;
                }
                case 7:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("ExtractDataTable");                    return requiredLocations;
                }
                case 8:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("ExtractDataTable");                    return requiredLocations;
                }
                case 9:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("row");                    return requiredLocations;
                }
                case 10:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("Name");                    return requiredLocations;
                }
                case 11:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("Data");                    return requiredLocations;
                }
                case 12:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("Data");                    return requiredLocations;
                }
                case 13:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("out_OrderData");
                    requiredLocations.Add("Name");                    return requiredLocations;
                }
                case 14:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("out_OrderData");                    return requiredLocations;
                }
                case 16:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("____currentDirectory____");                    return requiredLocations;
                }
                case 18:
                {
                    List<string> requiredLocations = new List<string>();
                    requiredLocations.Add("____currentDirectory____");                    return requiredLocations;
                }
                }
            return new List<string>();
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public System.Linq.Expressions.Expression GetExpressionTreeForExpression(int expressionId, IList<LocationReference> locationReferences)
        {
            switch (expressionId)
            {
                case 0:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr0GetTree();
                }
                case 1:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr1GetTree();
                }
                case 2:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2(locationReferences);
                    return typedDataContext.__Expr2GetTree();
                }
                case 3:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr3GetTree();
                }
                case 4:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr4GetTree();
                }
                case 5:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr5GetTree();
                }
                case 6:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3(locationReferences);
                    return typedDataContext.__Expr6GetTree();
                }
                case 7:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext4 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext4(locationReferences);
                    return typedDataContext.__Expr7GetTree();
                }
                case 8:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr8GetTree();
                }
                case 9:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr9GetTree();
                }
                case 10:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8(locationReferences);
                    return typedDataContext.__Expr10GetTree();
                }
                case 11:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext10 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext10(locationReferences);
                    return typedDataContext.__Expr11GetTree();
                }
                case 12:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr12GetTree();
                }
                case 13:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext8 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext8(locationReferences);
                    return typedDataContext.__Expr13GetTree();
                }
                case 14:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr14GetTree();
                }
                case 15:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr15GetTree();
                }
                case 16:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr16GetTree();
                }
                case 17:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext2 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext2(locationReferences);
                    return typedDataContext.__Expr17GetTree();
                }
                case 18:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(locationReferences);
                    return typedDataContext.__Expr18GetTree();
                }
                case 19:
                {
                    ExtractOrderInfo_Expressions_TypedDataContext11 typedDataContext = new ExtractOrderInfo_Expressions_TypedDataContext11(locationReferences);
                    return typedDataContext.__Expr19GetTree();
                }
                }
            return null;
        }
        
        // Nested Types
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext0 : CompiledDataContext
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext0(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext0(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext0(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static object GetDataContextActivitiesHelper(Activity compiledRoot, bool forImplementation)
            {
                return global::System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation);
            }
            
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 0)))
                {
                    return false;
                }
                expectedLocationsCount = 0;
                return true;
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly : CompiledDataContext
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static object GetDataContextActivitiesHelper(Activity compiledRoot, bool forImplementation)
            {
                return global::System.Activities.XamlIntegration.CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation);
            }
            
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 0)))
                {
                    return false;
                }
                expectedLocationsCount = 0;
                return true;
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext1 : ExtractOrderInfo_Expressions_TypedDataContext0
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext1(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext1(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext1(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Collections.Generic.Dictionary<string, string> out_OrderData
            {
                get
                {
                    return ((global::System.Collections.Generic.Dictionary<string, string>)(this.GetVariableValue((0 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((0 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public override void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 1)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 1);
                }
                expectedLocationsCount = 1;
                if (((0 != string.Compare(locationReferences[(offset + 0)].Name, "out_OrderData", StringComparison.Ordinal)) || (locationReferences[(offset + 0)].Type != typeof(global::System.Collections.Generic.Dictionary<string, string>))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext0.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Collections.Generic.Dictionary<string, string> out_OrderData
            {
                get
                {
                    return ((global::System.Collections.Generic.Dictionary<string, string>)(this.GetVariableValue((0 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public override void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 1)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 1);
                }
                expectedLocationsCount = 1;
                if (((0 != string.Compare(locationReferences[(offset + 0)].Name, "out_OrderData", StringComparison.Ordinal)) || (locationReferences[(offset + 0)].Type != typeof(global::System.Collections.Generic.Dictionary<string, string>))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext2 : ExtractOrderInfo_Expressions_TypedDataContext1
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext2(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }

            public ExtractOrderInfo_Expressions_TypedDataContext2(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext2(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected string ____currentDirectory____
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((1 + this.locationsOffset)));
                }
                set
                {
                    this.SetVariableValue((1 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr2GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)global::System.Environment.CurrentDirectory;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr2Get()
            {
                return global::System.Environment.CurrentDirectory;
            }
            
            public global::System.String ValueType___Expr2Get()
            {
                this.GetValueTypeValues();
                return this.__Expr2Get();
            }
            
            [DebuggerHidden()]
            public void __Expr2Set(global::System.String value)
            {
                global::System.Environment.CurrentDirectory = value;
            }
            
            public void ValueType___Expr2Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr2Set(value);
                this.SetValueTypeValues();
            }

            internal System.Linq.Expressions.Expression __Expr17GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)global::System.Environment.CurrentDirectory;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr17Get()
            {
                return global::System.Environment.CurrentDirectory;
            }
            
            public global::System.String ValueType___Expr17Get()
            {
                this.GetValueTypeValues();
                return this.__Expr17Get();
            }
            
            [DebuggerHidden()]
            public void __Expr17Set(global::System.String value)
            {
                global::System.Environment.CurrentDirectory = value;
            }
            
            public void ValueType___Expr17Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr17Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 2)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                if (((0 != string.Compare(locationReferences[(offset + 1)].Name, "____currentDirectory____", StringComparison.Ordinal)) || (locationReferences[(offset + 1)].Type != typeof(string))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext1.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected string ____currentDirectory____
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((1 + this.locationsOffset)));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr0GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)global::System.Environment.CurrentDirectory;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr0Get()
            {
                return global::System.Environment.CurrentDirectory;
            }
            
            public global::System.String ValueType___Expr0Get()
            {
                this.GetValueTypeValues();
                return this.__Expr0Get();
            }
            
            internal System.Linq.Expressions.Expression __Expr1GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = System.Linq.Expressions.Expression.Lambda<System.Func<global::System.String>>(
                            ((System.Linq.Expressions.Expression)(System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.New(
                                        typeof(global::System.IO.FileInfo).GetConstructor(new System.Type[] {
                                                typeof(global::System.String)}), new System.Linq.Expressions.Expression[] {
                                            System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Property(
                                                    System.Linq.Expressions.Expression.Call(null, typeof(global::System.Type).GetMethod("GetType", new System.Type[] {
                                                                typeof(global::System.String)}), new System.Linq.Expressions.Expression[] {
                                                            System.Linq.Expressions.Expression.Constant("QuabeDex.ExtractOrderInfo, ElvoTix.Activities", typeof(global::System.String))}), typeof(global::System.Type).GetMethod("get_Assembly", new System.Type[0])), 
                                                typeof(global::System.Reflection.Assembly).GetMethod("get_Location", new System.Type[0]))}), typeof(global::System.IO.FileInfo).GetMethod("get_Directory", new System.Type[0])), 
                                typeof(global::System.IO.DirectoryInfo).GetMethod("get_FullName", new System.Type[0])))), new System.Linq.Expressions.ParameterExpression[0]);
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr1Get()
            {
                return new global::System.IO.FileInfo(global::System.Type.GetType("QuabeDex.ExtractOrderInfo, ElvoTix.Activities").Assembly.Location).Directory.FullName;
            }
            
            public global::System.String ValueType___Expr1Get()
            {
                this.GetValueTypeValues();
                return this.__Expr1Get();
            }

            internal System.Linq.Expressions.Expression __Expr16GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.____currentDirectory____;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr16Get()
            {
                return this.____currentDirectory____;
            }
            
            public global::System.String ValueType___Expr16Get()
            {
                this.GetValueTypeValues();
                return this.__Expr16Get();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 2)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                if (((0 != string.Compare(locationReferences[(offset + 1)].Name, "____currentDirectory____", StringComparison.Ordinal)) || (locationReferences[(offset + 1)].Type != typeof(string))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext3 : ExtractOrderInfo_Expressions_TypedDataContext2
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext3(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }

            public ExtractOrderInfo_Expressions_TypedDataContext3(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext3(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Data.DataTable ExtractDataTable
            {
                get
                {
                    return ((global::System.Data.DataTable)(this.GetVariableValue((2 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((2 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr6GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>>> expTreeLambda = () => (global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>)this.out_OrderData;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> __Expr6Get()
            {
                return this.out_OrderData;
            }
            
            public global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> ValueType___Expr6Get()
            {
                this.GetValueTypeValues();
                return this.__Expr6Get();
            }
            
            [DebuggerHidden()]
            public void __Expr6Set(global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> value)
            {
                this.out_OrderData = value;
            }
            
            public void ValueType___Expr6Set(global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> value)
            {
                this.GetValueTypeValues();
                this.__Expr6Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 3)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 3);
                }
                expectedLocationsCount = 3;
                if (((0 != string.Compare(locationReferences[(offset + 2)].Name, "ExtractDataTable", StringComparison.Ordinal)) || (locationReferences[(offset + 2)].Type != typeof(global::System.Data.DataTable))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Data.DataTable ExtractDataTable
            {
                get
                {
                    return ((global::System.Data.DataTable)(this.GetVariableValue((2 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr3GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Data.DataTable>> expTreeLambda = System.Linq.Expressions.Expression.Lambda<System.Func<global::System.Data.DataTable>>(
                            ((System.Linq.Expressions.Expression)(System.Linq.Expressions.Expression.New(typeof(global::System.Data.DataTable)))), new System.Linq.Expressions.ParameterExpression[0]);
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Data.DataTable __Expr3Get()
            {
                return new global::System.Data.DataTable();
            }
            
            public global::System.Data.DataTable ValueType___Expr3Get()
            {
                this.GetValueTypeValues();
                return this.__Expr3Get();
            }

            internal System.Linq.Expressions.Expression __Expr4GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Object>> expTreeLambda = () => (global::System.Object)"Start - ElvoTix_ExtractOrderInfo";
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Object __Expr4Get()
            {
                return "Start - ElvoTix_ExtractOrderInfo";
            }
            
            public global::System.Object ValueType___Expr4Get()
            {
                this.GetValueTypeValues();
                return this.__Expr4Get();
            }
            
            internal System.Linq.Expressions.Expression __Expr5GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>>> expTreeLambda = System.Linq.Expressions.Expression.Lambda<System.Func<global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>>>(
                            ((System.Linq.Expressions.Expression)(System.Linq.Expressions.Expression.New(typeof(global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>)))), new System.Linq.Expressions.ParameterExpression[0]);
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> __Expr5Get()
            {
                return new global::System.Collections.Generic.Dictionary<global::System.String, global::System.String>();
            }
            
            public global::System.Collections.Generic.Dictionary<global::System.String, global::System.String> ValueType___Expr5Get()
            {
                this.GetValueTypeValues();
                return this.__Expr5Get();
            }

            internal System.Linq.Expressions.Expression __Expr14GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Object>> expTreeLambda = System.Linq.Expressions.Expression.Lambda<System.Func<global::System.Object>>(
                            ((System.Linq.Expressions.Expression)(System.Linq.Expressions.Expression.Convert(System.Linq.Expressions.Expression.Call(null, typeof(global::System.String).GetMethod("Concat", new System.Type[] {typeof(global::System.String), typeof(global::System.String)}), new System.Linq.Expressions.Expression[] {
                                System.Linq.Expressions.Expression.Constant("Order dump: ", typeof(global::System.String)), 
                                System.Linq.Expressions.Expression.Call(null, typeof(global::System.String).GetMethod("Join", new System.Type[] {typeof(global::System.String), typeof(global::System.Collections.Generic.IEnumerable<global::System.String>)}), new System.Linq.Expressions.Expression[] {
                                    System.Linq.Expressions.Expression.Constant(", ", typeof(global::System.String)), 
                                    System.Linq.Expressions.Expression.Call(null, global::System.Linq.Enumerable.Single(typeof(global::System.Linq.Enumerable).GetMethods(global::System.Reflection.BindingFlags.Public | global::System.Reflection.BindingFlags.Static | global::System.Reflection.BindingFlags.DeclaredOnly), 
                                            m => ((((((m.Name == "Select") 
                                                            && (m.IsGenericMethodDefinition == true)) && (m.IsStatic == true)) && (m.GetGenericArguments().Length == 2)) 
                                                        && (m.GetParameters().Length == 2)) && (m.ReturnType == typeof(global::System.Collections.Generic.IEnumerable<>).MakeGenericType(m.GetGenericArguments()[1]))) 
                                                    && global::System.Linq.Enumerable.SequenceEqual(global::System.Linq.Enumerable.Select(m.GetParameters(), p => p.ParameterType), 
                                                        new System.Type[] {typeof(global::System.Collections.Generic.IEnumerable<>).MakeGenericType(m.GetGenericArguments()[0]), typeof(global::System.Func<,>).MakeGenericType(m.GetGenericArguments()[0], m.GetGenericArguments()[1])})).MakeGenericMethod(new System.Type[] {             typeof(global::System.Collections.Generic.KeyValuePair<global::System.String, global::System.String>),             typeof(global::System.String)}), new System.Linq.Expressions.Expression[] {
                                        System.Linq.Expressions.Expression.Convert(System.Linq.Expressions.Expression.Property(System.Linq.Expressions.Expression.Constant(this, typeof(ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly)), typeof(ExtractOrderInfo_Expressions_TypedDataContext1_ForReadOnly).GetMethod("get_out_OrderData", global::System.Reflection.BindingFlags.NonPublic | global::System.Reflection.BindingFlags.Instance, null, new System.Type[0], null)), typeof(global::System.Collections.Generic.IEnumerable<global::System.Collections.Generic.KeyValuePair<global::System.String, global::System.String>>)), 
                                        (System.Linq.Expressions.Expression<System.Func<global::System.Collections.Generic.KeyValuePair<global::System.String, global::System.String>, global::System.String>>)(x => x.Key + ": " + x.Value)})})}), typeof(global::System.Object)))), new System.Linq.Expressions.ParameterExpression[0]);
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Object __Expr14Get()
            {
                return "Order dump: " + string.Join(", ", global::System.Linq.Enumerable.Select(this.out_OrderData, x => x.Key + ": " + x.Value));
            }
            
            public global::System.Object ValueType___Expr14Get()
            {
                this.GetValueTypeValues();
                return this.__Expr14Get();
            }

            internal System.Linq.Expressions.Expression __Expr15GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Object>> expTreeLambda = () => (global::System.Object)"End - ElvoTix_ExtractOrderInfo";
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Object __Expr15Get()
            {
                return "End - ElvoTix_ExtractOrderInfo";
            }
            
            public global::System.Object ValueType___Expr15Get()
            {
                this.GetValueTypeValues();
                return this.__Expr15Get();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 3)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 3);
                }
                expectedLocationsCount = 3;
                if (((0 != string.Compare(locationReferences[(offset + 2)].Name, "ExtractDataTable", StringComparison.Ordinal)) || (locationReferences[(offset + 2)].Type != typeof(global::System.Data.DataTable))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext4 : ExtractOrderInfo_Expressions_TypedDataContext3
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext4(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext4(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext4(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected object ContextTarget
            {
                get
                {
                    return ((object)(this.GetVariableValue((3 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((3 + this.locationsOffset), RuntimeHelpers.GetObjectValue(value));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            internal System.Linq.Expressions.Expression __Expr7GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Data.DataTable>> expTreeLambda = () => (global::System.Data.DataTable)this.ExtractDataTable;
                return this.RewriteExpressionTree(expTreeLambda);
            }
            
            [DebuggerHidden()]
            public global::System.Data.DataTable __Expr7Get()
            {
                return this.ExtractDataTable;
            }
            
            public global::System.Data.DataTable ValueType___Expr7Get()
            {
                this.GetValueTypeValues();
                return this.__Expr7Get();
            }
            
            [DebuggerHidden()]
            public void __Expr7Set(global::System.Data.DataTable value)
            {
                this.ExtractDataTable = value;
            }
            
            public void ValueType___Expr7Set(global::System.Data.DataTable value)
            {
                this.GetValueTypeValues();
                this.__Expr7Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 4)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 4);
                }
                expectedLocationsCount = 4;
                if (((0 != string.Compare(locationReferences[(offset + 3)].Name, "ContextTarget", StringComparison.Ordinal)) || (locationReferences[(offset + 3)].Type != typeof(object))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext3.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected object ContextTarget
            {
                get
                {
                    return ((object)(this.GetVariableValue((3 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 4)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 4);
                }
                expectedLocationsCount = 4;
                if (((0 != string.Compare(locationReferences[(offset + 3)].Name, "ContextTarget", StringComparison.Ordinal)) || (locationReferences[(offset + 3)].Type != typeof(object))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext3_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext5 : ExtractOrderInfo_Expressions_TypedDataContext4
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext5(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext5(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext5(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected object row
            {
                get
                {
                    return ((object)(this.GetVariableValue((4 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((4 + this.locationsOffset), RuntimeHelpers.GetObjectValue(value));
                }
            }

            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 5)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 5);
                }
                expectedLocationsCount = 5;
                if (((0 != string.Compare(locationReferences[(offset + 4)].Name, "row", StringComparison.Ordinal)) || (locationReferences[(offset + 4)].Type != typeof(object))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected object row
            {
                get
                {
                    return ((object)(this.GetVariableValue((4 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 5)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 5);
                }
                expectedLocationsCount = 5;
                if (((0 != string.Compare(locationReferences[(offset + 4)].Name, "row", StringComparison.Ordinal)) || (locationReferences[(offset + 4)].Type != typeof(object))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext6 : ExtractOrderInfo_Expressions_TypedDataContext4
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext6(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext6(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext6(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 4)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 4);
                }
                expectedLocationsCount = 4;
                return ExtractOrderInfo_Expressions_TypedDataContext4.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext6_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr8GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.Data.DataTable>> expTreeLambda = () => (global::System.Data.DataTable)this.ExtractDataTable;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.Data.DataTable __Expr8Get()
            {
                return this.ExtractDataTable;
            }
            
            public global::System.Data.DataTable ValueType___Expr8Get()
            {
                this.GetValueTypeValues();
                return this.__Expr8Get();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 4)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 4);
                }
                expectedLocationsCount = 4;
                return ExtractOrderInfo_Expressions_TypedDataContext4_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext7 : ExtractOrderInfo_Expressions_TypedDataContext5
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext7(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext7(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext7(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Data.DataRow row
            {
                get
                {
                    return ((global::System.Data.DataRow)(this.GetVariableValue((5 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((5 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 6)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 6);
                }
                expectedLocationsCount = 6;
                if (((0 != string.Compare(locationReferences[(offset + 5)].Name, "row", StringComparison.Ordinal)) || (locationReferences[(offset + 5)].Type != typeof(global::System.Data.DataRow))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext5.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.Data.DataRow row
            {
                get
                {
                    return ((global::System.Data.DataRow)(this.GetVariableValue((5 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 6)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 6);
                }
                expectedLocationsCount = 6;
                if (((0 != string.Compare(locationReferences[(offset + 5)].Name, "row", StringComparison.Ordinal)) || (locationReferences[(offset + 5)].Type != typeof(global::System.Data.DataRow))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext5_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext8 : ExtractOrderInfo_Expressions_TypedDataContext7
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext8(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext8(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext8(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.String Name
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((6 + this.locationsOffset)));
                }
                set
                {
                    this.SetVariableValue((6 + this.locationsOffset), value);
                }
            }
            
            protected global::System.String Data
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((7 + this.locationsOffset)));
                }
                set
                {
                    this.SetVariableValue((7 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr10GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.Name;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr10Get()
            {
                return this.Name;
            }
            
            public global::System.String ValueType___Expr10Get()
            {
                this.GetValueTypeValues();
                return this.__Expr10Get();
            }
            
            [DebuggerHidden()]
            public void __Expr10Set(global::System.String value)
            {
                this.Name = value;
            }
            
            public void ValueType___Expr10Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr10Set(value);
                this.SetValueTypeValues();
            }

            internal System.Linq.Expressions.Expression __Expr13GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.out_OrderData[this.Name.ToUpper()];
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr13Get()
            {
                return this.out_OrderData[this.Name.ToUpper()];
            }
            
            public global::System.String ValueType___Expr13Get()
            {
                this.GetValueTypeValues();
                return this.__Expr13Get();
            }
            
            [DebuggerHidden()]
            public void __Expr13Set(global::System.String value)
            {
                this.out_OrderData[this.Name.ToUpper()] = value;
            }
            
            public void ValueType___Expr13Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr13Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 8)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 8);
                }
                expectedLocationsCount = 8;
                if (((0 != string.Compare(locationReferences[(offset + 6)].Name, "Name", StringComparison.Ordinal)) || (locationReferences[(offset + 6)].Type != typeof(string))))
                {
                    return false;
                }
                if (((0 != string.Compare(locationReferences[(offset + 7)].Name, "Data", StringComparison.Ordinal)) || (locationReferences[(offset + 7)].Type != typeof(string))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext7.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::System.String Name
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((6 + this.locationsOffset)));
                }
            }
            
            protected global::System.String Data
            {
                get
                {
                    return Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this.GetVariableValue((7 + this.locationsOffset)));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr9GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.row[0].ToString();
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr9Get()
            {
                return this.row[0].ToString();
            }
            
            public global::System.String ValueType___Expr9Get()
            {
                this.GetValueTypeValues();
                return this.__Expr9Get();
            }

            internal System.Linq.Expressions.Expression __Expr12GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.Data;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr12Get()
            {
                return this.Data;
            }
            
            public global::System.String ValueType___Expr12Get()
            {
                this.GetValueTypeValues();
                return this.__Expr12Get();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 8)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 8);
                }
                expectedLocationsCount = 8;
                if (((0 != string.Compare(locationReferences[(offset + 6)].Name, "Name", StringComparison.Ordinal)) || (locationReferences[(offset + 6)].Type != typeof(string))))
                {
                    return false;
                }
                if (((0 != string.Compare(locationReferences[(offset + 7)].Name, "Data", StringComparison.Ordinal)) || (locationReferences[(offset + 7)].Type != typeof(string))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext7_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext9 : ExtractOrderInfo_Expressions_TypedDataContext8
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext9(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext9(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext9(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::UiPath.Core.Activities.IPlaceholderResolver andArgumentResolver
            {
                get
                {
                    return ((global::UiPath.Core.Activities.IPlaceholderResolver)(this.GetVariableValue((8 + this.locationsOffset))));
                }
                set
                {
                    this.SetVariableValue((8 + this.locationsOffset), value);
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 9)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 9);
                }
                expectedLocationsCount = 9;
                if (((0 != string.Compare(locationReferences[(offset + 8)].Name, "andArgumentResolver", StringComparison.Ordinal)) || (locationReferences[(offset + 8)].Type != typeof(global::UiPath.Core.Activities.IPlaceholderResolver))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext9_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Properties
            protected global::UiPath.Core.Activities.IPlaceholderResolver andArgumentResolver
            {
                get
                {
                    return ((global::UiPath.Core.Activities.IPlaceholderResolver)(this.GetVariableValue((8 + this.locationsOffset))));
                }
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 9)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 9);
                }
                expectedLocationsCount = 9;
                if (((0 != string.Compare(locationReferences[(offset + 8)].Name, "andArgumentResolver", StringComparison.Ordinal)) || (locationReferences[(offset + 8)].Type != typeof(global::UiPath.Core.Activities.IPlaceholderResolver))))
                {
                    return false;
                }
                return ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext10 : ExtractOrderInfo_Expressions_TypedDataContext8
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext10(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext10(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext10(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr11GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.Data;
                return this.RewriteExpressionTree(expTreeLambda);
            }
            
            [DebuggerHidden()]
            public global::System.String __Expr11Get()
            {
                return this.Data;
            }
            
            public global::System.String ValueType___Expr11Get()
            {
                this.GetValueTypeValues();
                return this.__Expr11Get();
            }
            
            [DebuggerHidden()]
            public void __Expr11Set(global::System.String value)
            {
                this.Data = value;
            }
            
            public void ValueType___Expr11Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr11Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 8)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 8);
                }
                expectedLocationsCount = 8;
                return ExtractOrderInfo_Expressions_TypedDataContext8.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext10_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 8)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 8);
                }
                expectedLocationsCount = 8;
                return ExtractOrderInfo_Expressions_TypedDataContext8_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }

        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext11 : ExtractOrderInfo_Expressions_TypedDataContext2
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext11(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext11(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext11(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr19GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)global::System.Environment.CurrentDirectory;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr19Get()
            {
                return global::System.Environment.CurrentDirectory;
            }
            
            public global::System.String ValueType___Expr19Get()
            {
                this.GetValueTypeValues();
                return this.__Expr19Get();
            }
            
            [DebuggerHidden()]
            public void __Expr19Set(global::System.String value)
            {
                global::System.Environment.CurrentDirectory = value;
            }
            
            public void ValueType___Expr19Set(global::System.String value)
            {
                this.GetValueTypeValues();
                this.__Expr19Set(value);
                this.SetValueTypeValues();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 2)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                return ExtractOrderInfo_Expressions_TypedDataContext2.Validate(locationReferences, false, offset);
            }
        }
        
        [GeneratedCode("System.Activities", "4.0.0.0")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        class ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly : ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly
        {
            // Fields
            int locationsOffset;
            static int expectedLocationsCount;
            
            // Constructors
            public ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(IList<LocationReference> locations, ActivityContext activityContext, bool computelocationsOffset) : 
                    base(locations, activityContext, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(IList<Location> locations, bool computelocationsOffset) : 
                    base(locations, false)
            {
                if (computelocationsOffset)
                {
                    this.SetLocationsOffset((locations.Count - expectedLocationsCount));
                }
            }
            
            public ExtractOrderInfo_Expressions_TypedDataContext11_ForReadOnly(IList<LocationReference> locationReferences) : 
                    base(locationReferences)
            {
            }
            
            // Methods
            internal static CompiledDataContext[] GetCompiledDataContextCacheHelper(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount)
            {
                return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount);
            }

            public virtual void SetLocationsOffset(int locationsOffsetValue)
            {
                this.locationsOffset = locationsOffsetValue;
                base.SetLocationsOffset(this.locationsOffset);
            }

            internal System.Linq.Expressions.Expression __Expr18GetTree()
            {
                System.Linq.Expressions.Expression<System.Func<global::System.String>> expTreeLambda = () => (global::System.String)this.____currentDirectory____;
                return this.RewriteExpressionTree(expTreeLambda);
            }

            [DebuggerHidden()]
            public global::System.String __Expr18Get()
            {
                return this.____currentDirectory____;
            }
            
            public global::System.String ValueType___Expr18Get()
            {
                this.GetValueTypeValues();
                return this.__Expr18Get();
            }
            
            public static bool Validate(IList<LocationReference> locationReferences, bool validateLocationCount, int offset)
            {
                if ((validateLocationCount && (locationReferences.Count < 2)))
                {
                    return false;
                }
                if (validateLocationCount)
                {
                    offset = (locationReferences.Count - 2);
                }
                expectedLocationsCount = 2;
                return ExtractOrderInfo_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset);
            }
        }
    }
}
