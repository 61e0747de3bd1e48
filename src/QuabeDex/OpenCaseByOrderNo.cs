/*
 * Defines a workflow activity that logs an order number and then, inside an attached browser,
 * clicks a target element and retries until a second element is found. The constructor gives
 * in_OrderNo a default value, registers the namespaces, assembly references and compiled
 * expression root that the text expressions need, and hands tree construction to
 * GetImplementation. GetImplementation wraps the work in a try, catch and finally. Under a
 * condition read from resources it first saves and switches the process working directory, and
 * both the catch handler and the finally block restore it. Nodes built there are recorded through
 * Init in IdRefDictionary, which starts as a copy of ConstructorIdRefDictionary.
 */
using System;
using System.Collections.Generic;
using System.Activities;
using System.Activities.Statements;
using System.Activities.Expressions;
using System.Activities.Validation;
using System.Activities.XamlIntegration;
using Microsoft.VisualBasic.Activities;
using Microsoft.VisualBasic;
using System.ComponentModel;
using System.Data;
using UiPath.Core;
using UiPath.Core.Activities;
using UiPath.Core.Activities.Storage;
using System.Net.Mail;
using System.Text;
using System.Diagnostics;
using System.Xml.Serialization;
using System.Xml;
namespace QuabeDex
{
    /// <summary>
    /// These component-model attributes set how the activity is shown and grouped in a designer or
    /// property grid: browsable, under its own category, with a display name and a description
    /// string. They describe presentation only; nothing in the activity tree reads them.
    /// </summary>
    [System.ComponentModel.Browsable(true)]
    [System.ComponentModel.Category("ElvoTix")]
    [System.ComponentModel.DisplayName("OpenCaseByOrderNo")]
    [System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class OpenCaseByOrderNo : System.Activities.Activity
    {
        #region Properties
        
        /// <summary>
        /// Order number supplied by the caller, and the only input the activity declares. The
        /// VisualBasic expression that builds the "Opening " log text reads it by name, so renaming
        /// the property also means changing that expression text. The constructor assigns a literal
        /// default, which a caller's binding replaces, so an unbound use logs that literal rather
        /// than nothing.
        /// </summary>
        [System.ComponentModel.Category("Input")]
        public InArgument<String> in_OrderNo { get; set; }
       #endregion
        
        #region Constructors
        
        /// <summary>
        /// The resource keys rv4, rv13, rv33 and rv41 must exist in the QuabeDex.OpenCaseByOrderNo
        /// resources. A missing key returns null, which leaves the condition or selector empty.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.OpenCaseByOrderNo", typeof(OpenCaseByOrderNo).Assembly);
        /// <summary>
        /// The constructor only prepares metadata and defaults and runs no activity. The dictionary
        /// is created first because InitFromConstructor writes into it and GetImplementation later
        /// copies it. The default order number is a Literal wrapped in an InArgument, so an
        /// invocation that never binds in_OrderNo still evaluates to that literal string.
        /// </summary>
        public OpenCaseByOrderNo()
        {
            // Init and InitFromConstructor add nodes with Dictionary.Add, which throws on a
            // duplicate key. The same node object must never be registered twice in one build.
            this.ConstructorIdRefDictionary = new Dictionary<object, string>();
              { string value = "1001901"; string displayName = "Literal<String>"; this.in_OrderNo = new InArgument<String> { Expression = new Literal<String> { Value = value, Result = null, DisplayName = displayName  }, EvaluationOrder = -1 }; };
            // The activity tree is built lazily by GetImplementation when the runtime asks for it,
            // not inside the constructor.
            this.Implementation = GetImplementation;
            // These namespaces let the VisualBasic expressions in the tree use short type names.
            // Removing one can break the expressions that depend on it.
            TextExpression.SetNamespacesForImplementation(this, new List<string>{ "System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate", "System.Reflection", "System.Runtime.InteropServices"});
            // The assembly references pair with the namespace list above: an import only resolves
            // if the assembly that defines its types is listed here. Removing an assembly that an
            // expression needs, such as mscorlib for System.Environment.CurrentDirectory, can stop
            // that expression from compiling.
            TextExpression.SetReferencesForImplementation(this, new List<AssemblyReference>{ new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Activities"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("mscorlib"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Data"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Drawing"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Core"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Xml"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("PresentationFramework"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("WindowsBase"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("PresentationCore"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Xaml"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities.Design"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.Memory"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.ValueTuple"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Composition"), ExtensionPackagePath = null, ExtensionPackageName = null }, new AssemblyReference { AssemblyName = new System.Reflection.AssemblyName("System.ServiceModel"), ExtensionPackagePath = null, ExtensionPackageName = null } });
            // The VisualBasic expression strings in the tree are evaluated through this compiled
            // expression root. Editing an expression text without regenerating
            // OpenCaseByOrderNo_Expressions leaves the two out of step.
            CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_d745.OpenCaseByOrderNo_Expressions(this));
        }
        /// <summary>
        /// Builds a new activity tree on each call and returns an outer Sequence that owns the
        /// directory variable and holds one TryCatch. Inside the try, the optional directory switch
        /// runs first, then a start log, the browser scope with browserBody, and an end log. Every
        /// node is constructed anew, so Init adds new objects to the new dictionary and a second
        /// call never collides with keys from the first. The catch handler and the browser body are
        /// built as locals first so the returned expression can reference them.
        /// </summary>
        private Activity GetImplementation()
        {
            // Each call to GetImplementation copies the constructor entries into a fresh
            // dictionary, so nodes from an earlier build are not carried over.
            this.IdRefDictionary = new Dictionary<object, string>(this.ConstructorIdRefDictionary);
              // The VisualBasic expressions in the catch handler and the Finally block refer to
              // this variable by the string "____currentDirectory____", not through the object, so
              // changing Name without changing those texts breaks the restore. Declaring it on the
              // outer Sequence keeps it in scope for the try, the catch and the finally alike.
              // Environment.CurrentDirectory is process-wide. For example, if it is D and the rv13
              // expression yields E, the work runs in E and the finally block sets D again,
              // whether the work succeeds or throws.
              Variable<String> currentDirectory = new Variable<String> { Name = "____currentDirectory____", Modifiers = VariableModifiers.None };
              // On an exception the directory is restored here and the error is then rethrown
              // unchanged, so the caller sees the original failure. The Finally block restores it
              // a second time; repeating that assignment has no further effect.
              ActivityAction<Exception> exceptionHandler = new ActivityAction<Exception> { Handler = new Sequence { Activities = { new If { Condition = new InArgument<Boolean>(new VisualBasicValue<Boolean>(_rm.GetString("rv4"))), Then = new Sequence { Activities = { new Assign { To = new OutArgument<String> { Expression = new VisualBasicReference<String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 }, Value = new InArgument<System.String>(new VisualBasicValue<System.String>("____currentDirectory____")), DisplayName = "Assign" } }, DisplayName = "Sequence" }, Else = null, DisplayName = "If" }, new Rethrow { DisplayName = "Rethrow" } }, DisplayName = "Sequence" }, DisplayName = "ActivityAction`1" };
              // Catching Exception matches every exception that escapes the try body, such as a
              // failed browser attach. The handler declares no argument of its own. Rethrow is
              // valid here only because it sits inside a Catch handler; moving it outside a catch
              // makes the workflow fail validation.
              Catch<Exception> exceptionCatch = new Catch<Exception> { Action = exceptionHandler };
              // The body receives the browser scope's context object through this delegate
              // argument, and no activity in browserBody references it by name. The "Opening " log
              // runs once, before the retry scope, not on every attempt. Within an attempt the
              // click waits up to 3000 ms for its target and the condition up to 2000 ms for the
              // second element, so one failing attempt can take about 5000 ms before the retry
              // interval applies. The click is a simulated single left click at the element
              // centre.
              DelegateInArgument<Object> contextTarget = new DelegateInArgument<Object> { Name = "ContextTarget" };
              // The retry body clicks the order entry, and the condition then checks for the
              // pop-up modal for up to 2000 ms. The scope repeats until the modal appears or the
              // retry count runs out. NumberOfRetries and RetryInterval are null, so the activity
              // defaults apply.
              ActivityAction<Object> browserBody = new ActivityAction<Object> { Argument = contextTarget, Handler = (Sequence)Init(new Sequence { Activities = { (LogMessage)Init(new LogMessage { Message = new InArgument<Object>(new VisualBasicValue<Object>("\"Opening \"+in_OrderNo")), Level = new InArgument<UiPath.Core.Activities.LogLevel> { Expression = new Literal<UiPath.Core.Activities.LogLevel> { Value = ((UiPath.Core.Activities.LogLevel)(System.Enum.Parse(typeof(UiPath.Core.Activities.LogLevel), "Info"))), Result = null, DisplayName = "Literal<LogLevel>" }, EvaluationOrder = -1 }, DisplayName = "Log Message" }, "LogMessage_2"), (RetryScope)Init(new RetryScope { DisplayName = "Retry Scope", NumberOfRetries = null, ActivityBody = new ActivityAction { Handler = (Sequence)Init(new Sequence { Activities = { (Click)Init(new Click { KeyModifiers = new InArgument<UiPath.Core.Activities.KeyModifiers> { Expression = new Literal<UiPath.Core.Activities.KeyModifiers> { Value = ((UiPath.Core.Activities.KeyModifiers)(System.Enum.Parse(typeof(UiPath.Core.Activities.KeyModifiers), "None"))), Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1 }, CursorPosition = new CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = (UiPath.Core.Position)(System.Enum.Parse(typeof(UiPath.Core.Position), "Center")) }, SimulateClick = new InArgument<System.Boolean> { Expression = new Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1 }, SendWindowMessages = null, CursorMotionType = null, ClickType = new InArgument<UiPath.Core.ClickType> { Expression = new Literal<UiPath.Core.ClickType> { Value = ((UiPath.Core.ClickType)(System.Enum.Parse(typeof(UiPath.Core.ClickType), "CLICK_SINGLE"))), Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1 }, MouseButton = new InArgument<UiPath.Core.MouseButton> { Expression = new Literal<UiPath.Core.MouseButton> { Value = ((UiPath.Core.MouseButton)(System.Enum.Parse(typeof(UiPath.Core.MouseButton), "BTN_LEFT"))), Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1 }, DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new Target { Selector = new InArgument<System.String> { Expression = new Literal<System.String> { Value = _rm.GetString("rv33"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1 }, TimeoutMS = new InArgument<System.Int32> { Expression = new Literal<System.Int32> { Value = 3000, Result = null, DisplayName = "Literal<Int32>" }, EvaluationOrder = -1 }, WaitForReady = new InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "1f00adceaf6ce87e7fbfef41e84ec570", Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(@"4ada50d4-a2a7-4358-b37a-9e1ea6a1a53b"))) }, DisplayName = "Click 'Order'", ContinueOnError = null }, "Click_1") }, DisplayName = "Action" }, "Sequence_3"), DisplayName = "ActivityAction" }, Condition = new ActivityFunc<Boolean> { Handler = (UiElementExists)Init(new UiElementExists { Target = new Target { Selector = new InArgument<System.String> { Expression = new Literal<System.String> { Value = _rm.GetString("rv41"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1 }, TimeoutMS = new InArgument<System.Int32> { Expression = new Literal<System.Int32> { Value = 2000, Result = null, DisplayName = "Literal<Int32>" }, EvaluationOrder = -1 }, WaitForReady = new InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "9ab148a3d8baa398d96be1bebbcd35b1", Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(@"08e61adf-b693-4dfe-a6e2-aa73922fe335"))) }, Exists = null, DisplayName = "Element Exists 'Pop up modal'", ContinueOnError = null, Result = null }, "UiElementExists_1"), DisplayName = "ActivityFunc`1" }, RetryInterval = null, ContinueOnError = null }, "RetryScope_1") }, DisplayName = "Do" }, "Sequence_2"), DisplayName = "ActivityAction`1" };
            // The working directory is saved and switched only when the rv4 condition holds, and
            // the Finally block tests the same condition, so the restore always matches the
            // earlier save. If the two conditions ever differed, Finally could assign an unset
            // variable to the working directory.
            return new Sequence { Variables = { currentDirectory }, Activities = { new TryCatch { Catches = { exceptionCatch }, Try = new Sequence { Activities = { new If { Condition = new InArgument<Boolean>(new VisualBasicValue<Boolean>(_rm.GetString("rv4"))), Then = new Sequence { Activities = { new Assign { To = new OutArgument<String> { Expression = new VariableReference<String> { Variable = currentDirectory, Result = null, DisplayName = "VariableReference<String>" }, EvaluationOrder = -1 }, Value = new InArgument<System.String>(new VisualBasicValue<System.String>("System.Environment.CurrentDirectory")), DisplayName = "Assign" }, new Assign { To = new OutArgument<String> { Expression = new VisualBasicReference<String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 }, Value = new InArgument<System.String>(new VisualBasicValue<System.String>(_rm.GetString("rv13"))), DisplayName = "Assign" } }, DisplayName = "Sequence" }, Else = null, DisplayName = "If" }, (Sequence)Init(new Sequence { Activities = { (LogMessage)Init(new LogMessage { Message = new InArgument<Object>(new VisualBasicValue<Object>("\"Start - ElvoTix_OpenCaseByOrderNo\"")), Level = new InArgument<UiPath.Core.Activities.LogLevel> { Expression = new Literal<UiPath.Core.Activities.LogLevel> { Value = ((UiPath.Core.Activities.LogLevel)(System.Enum.Parse(typeof(UiPath.Core.Activities.LogLevel), "Info"))), Result = null, DisplayName = "Literal<LogLevel>" }, EvaluationOrder = -1 }, DisplayName = "Log Message" }, "LogMessage_1"), (BrowserScope)Init(new BrowserScope { Body = browserBody, InformativeScreenshot = "b561e958fa0b131378f009d7752da7a0", Selector = new InArgument<System.String> { Expression = new Literal<System.String> { Value = @"<html app='Firefox.exe' url='*elvotix.example*' />", Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1 }, BrowserType = new InArgument<UiPath.Core.BrowserType> { Expression = new Literal<UiPath.Core.BrowserType> { Value = ((UiPath.Core.BrowserType)(System.Enum.Parse(typeof(UiPath.Core.BrowserType), "Firefox"))), Result = null, DisplayName = "Literal<BrowserType>" }, EvaluationOrder = -1 }, SearchScope = null, Browser = null, TimeoutMS = null, DisplayName = "Attach Browser 'chrome.exe Calmelor'", ContinueOnError = null, UiBrowser = null, Reference = null, ContentHash = null }, "BrowserScope_1"), (LogMessage)Init(new LogMessage { Message = new InArgument<Object>(new VisualBasicValue<Object>("\"End - ElvoTix_OpenCaseByOrderNo\"")), Level = new InArgument<UiPath.Core.Activities.LogLevel> { Expression = new Literal<UiPath.Core.Activities.LogLevel> { Value = ((UiPath.Core.Activities.LogLevel)(System.Enum.Parse(typeof(UiPath.Core.Activities.LogLevel), "Info"))), Result = null, DisplayName = "Literal<LogLevel>" }, EvaluationOrder = -1 }, DisplayName = "Log Message" }, "LogMessage_3") }, DisplayName = "ElvoTix_OpenCaseByOrderNo" }, "Sequence_1") }, DisplayName = "Sequence" }, Finally = new If { Condition = new InArgument<Boolean>(new VisualBasicValue<Boolean>(_rm.GetString("rv4"))), Then = new Sequence { Activities = { new Assign { To = new OutArgument<String> { Expression = new VisualBasicReference<String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 }, Value = new InArgument<System.String>(new VisualBasicValue<System.String>("____currentDirectory____")), DisplayName = "Assign" } }, DisplayName = "Sequence" }, Else = null, DisplayName = "If" }, DisplayName = "TryCatch" } }, DisplayName = "Sequence" };
        }
        
        /// <summary>
        /// Entries registered from the constructor, keyed by the node object itself with its IdRef
        /// string as the value. InitFromConstructor writes to it and GetImplementation copies it,
        /// so an entry added here appears in the IdRefDictionary of every later build.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// This registers a node built in the constructor under its IdRef and returns the node
        /// unchanged, so the call can wrap the node expression where it is created.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            // Add throws on a null node as well as on a duplicate. Uniqueness is checked on the
            // key object, not on idRef, so two different nodes registered under the same idRef
            // string are both accepted.
            this.ConstructorIdRefDictionary.Add(node, idRef);
            // The node is returned untouched, so registering it does not alter the tree being
            // built.
            return node;
        }
        
        /// <summary>
        /// IdRef map for the current build, replaced on each GetImplementation call. Its keys are
        /// the activity objects of that build, such as the Click and the UiElementExists nodes,
        /// paired with strings like "Click_1" and "UiElementExists_1". Only nodes wrapped in Init
        /// appear here. The TryCatch, If, Assign, Rethrow and outer Sequence nodes are built
        /// without it and have no entry.
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// This registers a node built in GetImplementation under its IdRef and returns the same
        /// object, so the caller can cast it back to its own type.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Every Init call sits inside GetImplementation, after IdRefDictionary has been
            // replaced. Calling Init before the first build would reach a null dictionary and
            // throw.
            this.IdRefDictionary.Add(node, idRef);
            // Because the node comes back unchanged, each call site can cast it back, as in
            // (Sequence)Init(...). A cast to the wrong type would throw while the tree is being
            // built.
            return node;
        }
        
        #endregion
        
    }
}
