/*
 * Defines a workflow activity that reads order details from an already open browser page and
 * returns them as a dictionary that maps upper-cased field names to text values. The constructor
 * sets up the expression environment and gives the runtime a delegate, GetImplementation, which
 * builds the activity tree when it is needed. That tree can save and restore the process working
 * directory around the real work, under a condition read from resources. The real work logs a
 * start marker, attaches to the browser, extracts a table, loops over its rows reading one text
 * value per row, and logs an end marker. Init records each built node against an id string in
 * IdRefDictionary, which GetImplementation reseeds from ConstructorIdRefDictionary on every build.
 */
using System;
using System.Activities;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Activities.Statements;
using System.Activities.XamlIntegration;
using System.Activities.Expressions;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Dynamic;
using System.Linq;
using System.Xml;
using System.Resources;
using UiPath.Core;
using UiPath.Core.Activities;
using Microsoft.VisualBasic.Activities;
namespace QuabeDex
{
    /// <summary>
    /// These attributes make the activity visible in the designer and set the toolbox group, the
    /// display name and the description text it is shown with.
    /// </summary>
    [System.ComponentModel.Browsable(true)]
    [System.ComponentModel.Category("ElvoTix")]
    [System.ComponentModel.DisplayName("ExtractOrderInfo")]
    [System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class ExtractOrderInfo : System.Activities.Activity
    {
        /// <summary>
        /// Filled by the workflow: it is replaced with a new empty dictionary at the start of the
        /// main sequence and then written once per extracted row, so entries from an earlier run
        /// are not carried over.
        /// </summary>
        [System.ComponentModel.Category("Output")]
        public OutArgument<Dictionary<string,string>> out_OrderData { get; set; }

        /// <summary>
        /// Resource set named after the class's full name in this assembly. GetImplementation reads
        /// condition expressions, selectors, extraction metadata and a log expression from it by
        /// key, and these lookups run each time the tree is built rather than in the constructor.
        /// </summary>
        private ResourceManager _rm = new ResourceManager("QuabeDex.ExtractOrderInfo", typeof(ExtractOrderInfo).Assembly);

        /// <summary>
        /// Sets up what the runtime needs before the tree exists; the tree itself is built later
        /// through the Implementation delegate.
        /// </summary>
        public ExtractOrderInfo()
        {
            // Created first because InitFromConstructor writes into it and GetImplementation
            // copies it; it starts empty.
            ConstructorIdRefDictionary = new Dictionary<object, string>();
            // Lists the namespaces that VB expression text in the tree may use without
            // qualification, such as DataTable or Dictionary(of string, String).
            TextExpression.SetNamespacesForImplementation(this, new string[]{"System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.ComponentModel", "System.Runtime.Serialization", "System.Xml.Serialization", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate"});
            // Assemblies that the expressions are resolved against; Assembly is left null, so each
            // one is located by its name.
            TextExpression.SetReferencesForImplementation(this, new AssemblyReference[]{new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Activities"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"Microsoft.VisualBasic"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"mscorlib"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Data"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Data.DataSetExtensions"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Drawing"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Core"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Xml"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Xml.Linq"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"PresentationFramework"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"WindowsBase"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"PresentationCore"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Xaml"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"UiPath.System.Activities"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"UiPath.UiAutomation.Activities"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Runtime.Serialization"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.ValueTuple"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"UiPath.Excel"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"Microsoft.Bcl.AsyncInterfaces"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.Memory"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"UiPath.OCR.Activities.Design"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"UiPath.UIAutomationCore"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.ComponentModel.Composition"), Assembly = null}, new System.Activities.Expressions.AssemblyReference(){AssemblyName=new System.Reflection.AssemblyName(@"System.ServiceModel"), Assembly = null}});
            // The runtime calls this delegate to obtain the body, so the tree is built when the
            // activity is first needed rather than here.
            this.Implementation = new Func<Activity>(this.GetImplementation);
            // Registers a precompiled expression root, so VB expression text such as
            // row(0).ToString is evaluated through generated code.
            CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_e84b.ExtractOrderInfo_Expressions(this));
        }

        /// <summary>
        /// Builds a new tree on each call. The root sequence holds the saved working directory and
        /// a TryCatch. The Try may switch the working directory and then runs the main sequence,
        /// and the Catch and Finally restore the directory under the same resource condition.
        /// </summary>
        private Activity GetImplementation()
        {
            // Each build starts from a copy of the constructor's entries, so nodes from a previous
            // build are not kept alongside the new ones.
            IdRefDictionary = new Dictionary<object, string>(ConstructorIdRefDictionary);
            // Holds the working directory to restore. The Try branch reaches it through a
            // VariableReference, while the Catch and Finally reach it through the VB text
            // ____currentDirectory____, so its Name must stay in step with that text.
            Variable<string> currentDirectoryVariable = new Variable<string>{Name="____currentDirectory____", Modifiers=VariableModifiers.None};
            // On any exception, restores the working directory when the rv4 condition holds and
            // then rethrows, so the caller still sees the original failure.
            Catch<Exception> catchAll = new Catch<Exception>{Action=new ActivityAction<Exception>{Handler=new Sequence{Activities={new If{Condition=new InArgument<bool>((Activity<bool>)new VisualBasicValue<bool>(_rm.GetString("rv4"))), Then=new Sequence{Activities={new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText=@"System.Environment.CurrentDirectory", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(@"____currentDirectory____")), DisplayName="Assign"}}, DisplayName="Sequence"}, Else=null, DisplayName="If"}, new Rethrow{DisplayName="Rethrow"}}, DisplayName="Sequence"}, DisplayName="ActivityAction`1"}};
            // Defaults to a new empty DataTable on each run, so if extraction fails and is
            // skipped, the row loop below runs zero times.
            Variable<System.Data.DataTable> extractDataTableVariable = new Variable<System.Data.DataTable>{Default=new VisualBasicValue<System.Data.DataTable>{ExpressionText=@"New System.Data.DataTable", Result=null, DisplayName="VisualBasicValue<DataTable>"}, Name="ExtractDataTable", Modifiers=VariableModifiers.None};

            // Name and Data are scoped to one row body, so each iteration starts with both of them
            // unset.
            Sequence rowSequence = new Sequence{Variables={new Variable<string>{Name="Name", Modifiers=VariableModifiers.None}, new Variable<string>{Name="Data", Modifiers=VariableModifiers.None}}};
            // Takes the first column of the current row as the field name; row is the delegate
            // argument declared on rowAction.
            rowSequence.Activities.Add((Activity)this.Init(new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText="Name", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(@"row(0).ToString")), DisplayName="Assign"}, "Assign_1"));
            // Reads the field's text from the page with a selector loaded from resources. No
            // timeout or wait mode is given, so the activity's defaults apply.
            rowSequence.Activities.Add((Activity)this.Init(new GetValue{Value=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText="Data", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, ContinueOnError=null, Target=new Target{Selector=new InArgument<string>{Expression=(Activity<string>)new Literal<string>{Value=_rm.GetString("rv48"), Result=null, DisplayName="Literal<String>"}, EvaluationOrder=-1}, TimeoutMS=new InArgument<int>{Expression=(Activity<int>)null, EvaluationOrder=-1}, WaitForReady=new InArgument<WaitForReady>{Expression=(Activity<WaitForReady>)null, EvaluationOrder=-1}, InformativeScreenshot="a2c4664abed3463484418f3aa16a544f", Id=(System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("f5714fe7-319c-4cfb-b328-951d4a531286")}, DisplayName="Get Text 'Correlated data'"}, "GetValue_1"));
            // Stores the text under the upper-cased name through the dictionary indexer, which
            // adds or overwrites. For example, rows named "Total" and "TOTAL" both land on the key
            // "TOTAL", and the later row's text wins.
            rowSequence.Activities.Add((Activity)this.Init(new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText="out_OrderData(Name.ToUpper)", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(@"Data")), DisplayName="Assign"}, "Assign_3"));
            rowSequence.DisplayName="Body";
            // Binds each DataRow to the name row, which the VB expressions inside the body refer
            // to.
            ActivityAction<System.Data.DataRow> rowAction = new ActivityAction<System.Data.DataRow>{Argument=new DelegateInArgument<System.Data.DataRow>{Name="row"}, Handler=(Activity)this.Init(rowSequence, "Sequence_2"), DisplayName="ActivityAction`1"};

            Sequence browserSequence = new Sequence();
            // Scrapes a table from the attached page into ExtractDataTable, using extraction
            // metadata and a selector from resources, and waits for the page to finish loading.
            // ContinueOnError is true, so a failure here is swallowed and the table keeps what it
            // held, which is empty by default.
            browserSequence.Activities.Add((Activity)this.Init(new ExtractData{ExtractMetadata=new InArgument<string>{Expression=(Activity<string>)new Literal<string>{Value=_rm.GetString("rv30"), Result=null, DisplayName="Literal<String>"}, EvaluationOrder=-1}, MaxNumberOfResults=new InArgument<int>{Expression=(Activity<int>)new Literal<int>{Value=0, Result=null, DisplayName="Literal<Int32>"}, EvaluationOrder=-1}, DataTable=new InOutArgument<System.Data.DataTable>{Expression=(Activity<System.Activities.Location<System.Data.DataTable>>)new VisualBasicReference<System.Data.DataTable>{ExpressionText="ExtractDataTable", Result=null, DisplayName="VisualBasicReference<DataTable>"}, EvaluationOrder=-1}, NextLinkSelector=null, SimulateClick=new InArgument<bool>{Expression=(Activity<bool>)new Literal<bool>{Value=true, Result=null, DisplayName="Literal<Boolean>"}, EvaluationOrder=-1}, SendWindowMessages=null, DelayBetweenPagesMS=null, Target=new Target{Selector=new InArgument<string>{Expression=(Activity<string>)new Literal<string>{Value=_rm.GetString("rv35"), Result=null, DisplayName="Literal<String>"}, EvaluationOrder=-1}, TimeoutMS=new InArgument<int>{Expression=(Activity<int>)null, EvaluationOrder=-1}, WaitForReady=new InArgument<WaitForReady>{Expression=(Activity<WaitForReady>)new Literal<WaitForReady>{Value=WaitForReady.Complete, Result=null, DisplayName="Literal<WaitForReady>"}, EvaluationOrder=-1}, InformativeScreenshot="c87ad6b54dbc4bff584c0519f85374a0", Id=(System.Guid)System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("6708d8be-e6cd-4f81-a1fb-fe270bfbdc91")}, ContinueOnError=new InArgument<bool>{Expression=(Activity<bool>)new Literal<bool>{Value=true, Result=null, DisplayName="Literal<Boolean>"}, EvaluationOrder=-1}, DisplayName="Extract Structured Data 'TBODY'"}, "ExtractData_1"));
            // Walks every row of the extracted table and runs rowAction once per row, in table
            // order.
            browserSequence.Activities.Add((Activity)this.Init(new ForEachRow{ColumnCount=9, ColumnNames=null, ColumnSelectionType=UiPath.DataTableUtilities.DataColumnSelectionType.All, DataTable=new InArgument<System.Data.DataTable>((Activity<System.Data.DataTable>)new VisualBasicValue<System.Data.DataTable>("ExtractDataTable")), Body=rowAction, CurrentIndex=null, Values=null, DisplayName="For Each Row"}, "ForEachRow_1"));
            browserSequence.DisplayName="Do";
            // Body of the browser scope; ContextTarget receives the value that the scope passes to
            // its body.
            ActivityAction<object> browserAction = new ActivityAction<object>{Argument=new DelegateInArgument<object>{Name="ContextTarget"}, Handler=(Activity)this.Init(browserSequence, "Sequence_3"), DisplayName="ActivityAction`1"};

            // The extracted table variable is declared here so that both the extraction and the
            // row loop inside the browser scope can see it.
            Sequence mainSequence = new Sequence{Variables={extractDataTableVariable}};
            // Start marker at Info level, paired with the end marker below.
            mainSequence.Activities.Add((Activity)this.Init(new LogMessage{Message=new InArgument<object>((Activity<object>)new VisualBasicValue<object>("\"Start - ElvoTix_ExtractOrderInfo\"")), Level=new InArgument<LogLevel>((Activity<LogLevel>)new Literal<LogLevel>{Value=LogLevel.Info, Result=null, DisplayName="Literal<LogLevel>"}), DisplayName="Log Message"}, "LogMessage_1"));
            // Resets the output to an empty dictionary before any row is read. Without this, the
            // indexer writes in the row body would have no dictionary to write into.
            mainSequence.Activities.Add((Activity)this.Init(new Assign{To=new OutArgument<Dictionary<string,string>>{Expression=(Activity<System.Activities.Location<Dictionary<string,string>>>)new VisualBasicReference<Dictionary<string,string>>{ExpressionText="out_OrderData", Result=null, DisplayName="VisualBasicReference<Dictionary<String,String>>"}, EvaluationOrder=-1}, Value=new InArgument<Dictionary<string,string>>((Activity<Dictionary<string,string>>)new VisualBasicValue<Dictionary<string,string>>(@"new Dictionary(of string, String)")), DisplayName="Assign"}, "Assign_2"));
            // Attaches to an already open browser window, matched by app and a URL pattern,
            // instead of opening one, and then runs browserAction inside it.
            mainSequence.Activities.Add((Activity)this.Init(new BrowserScope{Selector=new InArgument<string>{Expression=(Activity<string>)new Literal<string>{Value=@"<html app='Firefox.exe' url='*elvotix.example*' />", Result=null, DisplayName="Literal<String>"}, EvaluationOrder=-1}, BrowserType=new InArgument<UiPath.Core.BrowserType>{Expression=(Activity<UiPath.Core.BrowserType>)new Literal<UiPath.Core.BrowserType>{Value=UiPath.Core.BrowserType.Firefox, Result=null, DisplayName="Literal<BrowserType>"}, EvaluationOrder=-1}, SearchScope=null, Browser=null, TimeoutMS=null, UiBrowser=null, Reference=null, ContentHash=null, Body=browserAction, InformativeScreenshot="aa2e537bc190b3eed17a73ae9fc27dc2", ContinueOnError=null, DisplayName="Attach Browser 'Order Page'"}, "BrowserScope_1"));
            // Logs an expression loaded from resources at Info level after the browser work
            // finishes.
            mainSequence.Activities.Add((Activity)this.Init(new LogMessage{Message=new InArgument<object>((Activity<object>)new VisualBasicValue<object>(_rm.GetString("rv57"))), Level=new InArgument<LogLevel>((Activity<LogLevel>)new Literal<LogLevel>{Value=LogLevel.Info, Result=null, DisplayName="Literal<LogLevel>"}), DisplayName="Log Message"}, "LogMessage_3"));
            // Runs only if nothing above threw, since an exception jumps straight to the Catch.
            mainSequence.Activities.Add((Activity)this.Init(new LogMessage{Message=new InArgument<object>((Activity<object>)new VisualBasicValue<object>("\"End - ElvoTix_ExtractOrderInfo\"")), Level=new InArgument<LogLevel>((Activity<LogLevel>)new Literal<LogLevel>{Value=LogLevel.Info, Result=null, DisplayName="Literal<LogLevel>"}), DisplayName="Log Message"}, "LogMessage_2"));
            mainSequence.DisplayName="ElvoTix_ExtractOrderInfo";

            // The single Catch handles every Exception type.
            TryCatch tryCatch = new TryCatch{Catches={catchAll}};
            // When rv4 holds, saves the current working directory first and only then sets it to
            // the rv13 expression, so the saved value is the one from before the change. The main
            // sequence runs after that.
            tryCatch.Try=new Sequence{Activities={new If{Condition=new InArgument<bool>((Activity<bool>)new VisualBasicValue<bool>(_rm.GetString("rv4"))), Then=new Sequence{Activities={new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VariableReference<string>{Variable=currentDirectoryVariable, Result=null, DisplayName="VariableReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(@"System.Environment.CurrentDirectory")), DisplayName="Assign"}, new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText=@"System.Environment.CurrentDirectory", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(_rm.GetString("rv13"))), DisplayName="Assign"}}, DisplayName="Sequence"}, Else=null, DisplayName="If"}, (Activity)this.Init(mainSequence, "Sequence_1")}, DisplayName="Sequence"};
            // When rv4 holds, restores the working directory after both success and failure; the
            // Catch also restores it before rethrowing.
            tryCatch.Finally=new If{Condition=new InArgument<bool>((Activity<bool>)new VisualBasicValue<bool>(_rm.GetString("rv4"))), Then=new Sequence{Activities={new Assign{To=new OutArgument<string>{Expression=(Activity<System.Activities.Location<string>>)new VisualBasicReference<string>{ExpressionText=@"System.Environment.CurrentDirectory", Result=null, DisplayName="VisualBasicReference<String>"}, EvaluationOrder=-1}, Value=new InArgument<string>((Activity<string>)new VisualBasicValue<string>(@"____currentDirectory____")), DisplayName="Assign"}}, DisplayName="Sequence"}, Else=null, DisplayName="If"};
            tryCatch.DisplayName="TryCatch";

            // The saved directory is declared here, outside the TryCatch, so it stays in scope for
            // the Try, the Catch and the Finally alike.
            Sequence rootSequence = new Sequence{Variables={currentDirectoryVariable}};
            rootSequence.Activities.Add(tryCatch);
            rootSequence.DisplayName="Sequence";
            // Returned to the runtime as the activity's body.
            return rootSequence;
        }

        /// <summary>
        /// Node-to-id entries registered while the constructor runs, through InitFromConstructor;
        /// they are copied into IdRefDictionary at the start of each build.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }

        /// <summary>
        /// Registers a node with its id in the constructor dictionary and returns the same node, so
        /// the call can wrap an activity inline.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            // Dictionary.Add throws ArgumentException if the same node is registered twice.
            ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Node-to-id map for the current build, keyed by node object; GetImplementation rebuilds
        /// it on each call.
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }

        /// <summary>
        /// Works the same way as InitFromConstructor but records into IdRefDictionary, so it can
        /// only be used after GetImplementation has created that dictionary.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Throws on a node that is already registered, so each node gets one id per build.
            IdRefDictionary.Add(node, idRef);
            return node;
        }

    }
}
