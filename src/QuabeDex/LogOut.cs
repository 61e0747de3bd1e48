/*
 * Defines a workflow activity that logs out of a web page in an attached Firefox window and, if
 * that part fails, ends the browser processes by name. The constructor registers the namespaces
 * and assemblies that the Visual Basic text expressions need, then hands the runtime
 * GetImplementation as a factory. Each call to that factory builds a new activity tree from the
 * small builder methods, tagging nodes through Init in a dictionary seeded from the constructor's
 * one. At run time the tree can switch the working directory, logs a start message, and runs the
 * browser steps under their own handler. It then logs an end message and puts the directory back.
 */
namespace QuabeDex
{
    /// <summary>
    /// Designer metadata that controls how the activity is listed and labelled in a toolbox or
    /// property grid; the Description value is passed through as it stands.
    /// </summary>
    [System.ComponentModel.Browsable(true)]
    [System.ComponentModel.Category("ElvoTix")]
    [System.ComponentModel.DisplayName("LogOut")]
    [System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class LogOut : System.Activities.Activity
    {
        /// <summary>
        /// Looks up strings by key from the resource named QuabeDex.LogOut embedded in this
        /// assembly. Selectors and expression texts used below come from here, so a key missing
        /// from that resource gives null in place of a selector or expression.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.LogOut", typeof(LogOut).Assembly);
        /// <summary>
        /// Runs once per instance. It only configures metadata and the factory; no activity nodes
        /// are built until the runtime calls GetImplementation.
        /// </summary>
        public LogOut()
        {
            // Created before anything else so that GetImplementation always has a non-null
            // dictionary to copy from.
            ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
            // Imports that Visual Basic expression text inside the implementation is resolved
            // against, such as "System.Environment.CurrentDirectory" and the expression texts
            // loaded from resources. Removing a namespace that such an expression relies on makes
            // it fail to resolve.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new string[] {
                    "System.Activities",
                    "System.Activities.Statements",
                    "System.Activities.Expressions",
                    "System.Activities.Validation",
                    "System.Activities.XamlIntegration",
                    "Microsoft.VisualBasic",
                    "Microsoft.VisualBasic.Activities",
                    "System",
                    "System.Collections",
                    "System.Collections.Generic",
                    "System.Data",
                    "System.Diagnostics",
                    "System.Drawing",
                    "System.IO",
                    "System.Linq",
                    "System.Net.Mail",
                    "System.Xml",
                    "System.Xml.Linq",
                    "UiPath.Core",
                    "UiPath.Core.Activities",
                    "System.Windows.Markup",
                    "System.Collections.ObjectModel",
                    "System.Activities.DynamicUpdate",
                    "System.Reflection",
                    "System.Runtime.InteropServices",
                    "System.ComponentModel",
                    "System.Runtime.Serialization",
                    "UiPath.UIAutomationNext.Enums"});
            // Assemblies searched for the types named in those expressions; this list works
            // together with the namespace list above.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new System.Activities.Expressions.AssemblyReference[] {
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("mscorlib")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("PresentationCore")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("PresentationFramework")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Activities")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Composition")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.TypeConverter")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Core")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Data")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Drawing")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Linq")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Memory")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.ObjectModel")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.ServiceModel")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.ValueTuple")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Xaml")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Xml")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities.Design")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("WindowsBase")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.Studio.Constants")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("System.Runtime.Serialization")},
                    new System.Activities.Expressions.AssemblyReference() {
                        AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext")}});
            // Implementation is a factory, so the workflow runtime decides when the tree is built
            // and may build it more than once. That is why GetImplementation creates new nodes and
            // a new IdRefDictionary on every call.
            this.Implementation = this.GetImplementation;
            // Registers the object the runtime consults for compiled forms of this
            // implementation's text expressions.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_d558.LogOut_Expressions(this));
        }

        /// <summary>
        /// Builds the tree from the inside out: leaf activities and helper results first, then the
        /// sequences, scopes and try/catch blocks that contain them, and finally the outer Sequence
        /// that is returned. The outer layer saves and restores the working directory. The middle
        /// layer logs and runs the browser steps. The inner handler kills processes when anything
        /// inside the browser scope throws.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // Starts from a copy of the constructor entries, so the Init calls below add to a
            // fresh dictionary on each build. Because every node is new on each call, the same
            // object is never added twice and Add does not throw.
            this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // The same condition text is used when the directory is switched and in both restore
            // paths. The restore is therefore attempted only in runs where the switch could have
            // happened.
            string changeDirectoryCondition = this._rm.GetString("rv4");
            // The name is part of the contract: CreateRestoreDirectory refers to this variable by
            // the text "____currentDirectory____". Renaming one without the other breaks the
            // restore.
            System.Activities.Variable<string> currentDirectory = new System.Activities.Variable<string> {Name = "____currentDirectory____", Modifiers = System.Activities.VariableModifiers.None};

            // Handles any exception from the main try block. It restores the working directory and
            // then rethrows the same exception, so callers still see the failure.
            System.Activities.Statements.Catch<System.Exception> outerCatch = new System.Activities.Statements.Catch<System.Exception>() {Action = new System.Activities.ActivityAction<System.Exception>() {Handler = new System.Activities.Statements.Sequence() {Activities = {
                this.CreateRestoreDirectory(changeDirectoryCondition),
                new System.Activities.Statements.Rethrow() {DisplayName = "Rethrow"}}, DisplayName = "Sequence"}, DisplayName = "ActivityAction`1"}};

            // Fallback cleanup for the browser handler. Each browser executable is named both with
            // and without ".exe", so whichever form the kill step matches is covered.
            System.Activities.Statements.Sequence catchForceClose = new System.Activities.Statements.Sequence() {Activities = {
                this.CreateKillProcess("private_browsing.exe", "KillProcess_13"),
                this.CreateKillProcess("private_browsing", "KillProcess_14"),
                this.CreateKillProcess("Firefox.exe", "KillProcess_15"),
                this.CreateKillProcess("Firefox", "KillProcess_16")}, DisplayName = "Force Close Sequence"};
            // Binds the caught exception to "exception" but does not rethrow it. After this
            // cleanup the enclosing sequence goes on to the end log message as if the browser
            // steps had succeeded.
            System.Activities.Statements.Catch<System.Exception> browserCatch = (System.Activities.Statements.Catch<System.Exception>)this.Init(new System.Activities.Statements.Catch<System.Exception>() {Action = new System.Activities.ActivityAction<System.Exception>() {Argument = new System.Activities.DelegateInArgument<System.Exception> {Name = "exception"}, Handler = (System.Activities.Activity)this.Init(catchForceClose, "Sequence_9"), DisplayName = "ActivityAction`1"}}, "Catch`1_1");

            // Runs two clicks in order, using selectors from resources "rv43" and "rv48". The
            // first is labelled as opening a dropdown and the second as the log-out entry, so the
            // order matters.
            System.Activities.Statements.Sequence clickActions = new System.Activities.Statements.Sequence() {Activities = {
                this.CreateClick(this._rm.GetString("rv43"), "bcbf5d58d592db171042a5eb3b0c7779", "a7e32502-4216-4440-b331-eddd1fb82e7f", "Click 'Dropdown'", "Click_1"),
                this.CreateClick(this._rm.GetString("rv48"), "753b44e47c680e1cc683c73cb60b0613", "33775e25-144e-41d4-b12f-fb0a391aeb3d", "Click 'Log Ud'", "Click_2")}, DisplayName = "Action"};

            // Checks for the element from resource "rv55", waiting up to 3000 ms. It returns true
            // once that element appears, which is how the retry scope decides that the clicks
            // worked.
            UiPath.Core.Activities.UiElementExists loginFieldExists = new UiPath.Core.Activities.UiElementExists() {Target = new UiPath.Core.Activities.Target() {Selector = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = this._rm.GetString("rv55"), Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1}, TimeoutMS = new System.Activities.InArgument<int>() {Expression = new System.Activities.Expressions.Literal<int>() {Value = 3000, Result = null, DisplayName = "Literal<Int32>"}, EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = null, EvaluationOrder = -1}, InformativeScreenshot = "d12db52e838378b13873f5e90f935bee", Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("4bb8e8f0-427c-4f08-b4f7-eeee2d1b3623")))}, Exists = null, ContinueOnError = null, Result = null, DisplayName = "Element Exists 'INPUT  inputUsername'"};

            // Runs the click sequence and then evaluates the exists check, repeating with 2
            // retries while the check is false. If the retries run out or a click throws, the
            // exception leaves this scope, the force-close sequence after it is skipped, and
            // browserCatch kills the processes instead.
            UiPath.Core.Activities.RetryScope retryScope = new UiPath.Core.Activities.RetryScope() {DisplayName = "Retry Scope", NumberOfRetries = new System.Activities.InArgument<int>() {Expression = new System.Activities.Expressions.Literal<int>() {Value = 2, Result = null, DisplayName = "Literal<Int32>"}, EvaluationOrder = -1}, ActivityBody = new System.Activities.ActivityAction() {Handler = (System.Activities.Activity)this.Init(clickActions, "Sequence_3"), DisplayName = "ActivityAction"}, Condition = new System.Activities.ActivityFunc<System.Boolean>() {Handler = (System.Activities.Activity<bool>)this.Init(loginFieldExists, "UiElementExists_1"), DisplayName = "ActivityFunc`1"}, RetryInterval = null, ContinueOnError = null};

            // Has no selector or window of its own, so it acts on the window attached by the
            // enclosing browser scope. It waits for the Interactive ready state.
            UiPath.Core.Activities.CloseWindow closeWindow = new UiPath.Core.Activities.CloseWindow() {UseWindow = null, TimeoutMS = null, Selector = null, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.WaitForReady>() {Value = UiPath.Core.WaitForReady.Interactive, Result = null, DisplayName = "Literal<WaitForReady>"}, EvaluationOrder = -1}, InformativeScreenshot = null, Reference = null, ContentHash = null, ContinueOnError = null, DisplayName = "Close Window"};
            // Runs after a successful log-out. It closes the attached window and then kills any
            // remaining browser processes.
            System.Activities.Statements.Sequence forceClose = new System.Activities.Statements.Sequence() {Activities = {
                (System.Activities.Activity)this.Init(closeWindow, "CloseWindow_3"),
                this.CreateKillProcess("private_browsing.exe", "KillProcess_1"),
                this.CreateKillProcess("private_browsing", "KillProcess_2"),
                this.CreateKillProcess("Firefox.exe", "KillProcess_3"),
                this.CreateKillProcess("Firefox", "KillProcess_4")}, DisplayName = "Force Close Sequence"};

            // Body of the browser scope: the log-out attempt first, then closing.
            System.Activities.Statements.Sequence browserBody = new System.Activities.Statements.Sequence() {Activities = {
                (System.Activities.Activity)this.Init(retryScope, "RetryScope_1"),
                (System.Activities.Activity)this.Init(forceClose, "Sequence_4")}, DisplayName = "Do"};

            // Attaches to an already open Firefox window whose selector matches the URL pattern,
            // waiting up to 2000 ms. It does not start a browser, so if no matching window exists
            // the attach fails and browserCatch runs.
            UiPath.Core.Activities.BrowserScope browserScope = new UiPath.Core.Activities.BrowserScope() {Selector = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = "<html app='Firefox.exe' url='*elvotix.example*' />", Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1}, BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType>() {Value = UiPath.Core.BrowserType.Firefox, Result = null, DisplayName = "Literal<BrowserType>"}, EvaluationOrder = -1}, SearchScope = null, Browser = null, TimeoutMS = new System.Activities.InArgument<int>() {Expression = new System.Activities.Expressions.Literal<int>() {Value = 2000, Result = null, DisplayName = "Literal<Int32>"}, EvaluationOrder = -1}, UiBrowser = null, Reference = null, ContentHash = null, Body = new System.Activities.ActivityAction<object>() {Argument = new System.Activities.DelegateInArgument<object> {Name = "ContextTarget"}, Handler = (System.Activities.Activity)this.Init(browserBody, "Sequence_2"), DisplayName = "ActivityAction`1"}, InformativeScreenshot = "cace5de8f67c8b2dac170882e8aefeeb", ContinueOnError = null, DisplayName = "Attach Browser 'chrome.exe Portal'"};

            // Confines browser failures to this block: exceptions from attaching, clicking, the
            // retry scope or closing are all handled by browserCatch.
            System.Activities.Statements.TryCatch browserTryCatch = new System.Activities.Statements.TryCatch {Catches = {browserCatch}, Try = (System.Activities.Activity)this.Init(browserScope, "BrowserScope_1"), Finally = null, DisplayName = "Try Catch"};

            // The end message is logged on both the success path and the swallowed-failure path.
            // It is skipped only if an exception escapes browserTryCatch.
            System.Activities.Statements.Sequence logOutSequence = new System.Activities.Statements.Sequence() {Activities = {
                (System.Activities.Activity)this.Init(new UiPath.Core.Activities.LogMessage() {Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>("\"Start - ElvoTix_LogOut\"")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() {Value = UiPath.Core.Activities.LogLevel.Info, Result = null, DisplayName = "Literal<LogLevel>"}, EvaluationOrder = -1}, DisplayName = "Log Message"}, "LogMessage_1"),
                (System.Activities.Activity)this.Init(browserTryCatch, "TryCatch_1"),
                (System.Activities.Activity)this.Init(new UiPath.Core.Activities.LogMessage() {Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>("\"End - ElvoTix_LogOut\"")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() {Value = UiPath.Core.Activities.LogLevel.Info, Result = null, DisplayName = "Literal<LogLevel>"}, EvaluationOrder = -1}, DisplayName = "Log Message"}, "LogMessage_2")}, DisplayName = "ElvoTix_LogOut"};

            // The directory switch happens before the log-out steps so that they run in the chosen
            // directory. The old value is saved first, because the assignment right after it
            // overwrites Environment.CurrentDirectory with the result of the expression from
            // resource "rv13".
            System.Activities.Statements.Sequence trySequence = new System.Activities.Statements.Sequence() {Activities = {
                new System.Activities.Statements.If() {Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(changeDirectoryCondition)), Then = new System.Activities.Statements.Sequence() {Activities = {
                    new System.Activities.Statements.Assign() {To = new System.Activities.OutArgument<string>() {Expression = new System.Activities.Expressions.VariableReference<string>() {Variable = currentDirectory, Result = null, DisplayName = "VariableReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("System.Environment.CurrentDirectory")), DisplayName = "Assign"},
                    new System.Activities.Statements.Assign() {To = new System.Activities.OutArgument<string>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(this._rm.GetString("rv13"))), DisplayName = "Assign"}}, DisplayName = "Sequence"}, Else = null, DisplayName = "If"},
                (System.Activities.Activity)this.Init(logOutSequence, "Sequence_1")}, DisplayName = "Sequence"};

            // The variable is declared on the outermost Sequence so that both the catch handler
            // and Finally can resolve it by name. The TryCatch's Finally restores the directory on
            // the normal path.
            return new System.Activities.Statements.Sequence() {Variables = {currentDirectory}, Activities = {
                new System.Activities.Statements.TryCatch {Catches = {outerCatch}, Try = trySequence, Finally = this.CreateRestoreDirectory(changeDirectoryCondition), DisplayName = "TryCatch"}}, DisplayName = "Sequence"};
        }

        /// <summary>
        /// Called twice, once for the catch path and once for Finally, because each place needs its
        /// own activity instance. The Value expression is just the variable's name, resolved at run
        /// time against the enclosing scope, so the result has to sit inside the Sequence that
        /// declares that variable.
        /// </summary>
        private System.Activities.Activity CreateRestoreDirectory(string condition)
        {
            return new System.Activities.Statements.If() {Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(condition)), Then = new System.Activities.Statements.Sequence() {Activities = {
                new System.Activities.Statements.Assign() {To = new System.Activities.OutArgument<string>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1}, Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")), DisplayName = "Assign"}}, DisplayName = "Sequence"}, Else = null, DisplayName = "If"};
        }

        /// <summary>
        /// Kills processes by name only; Process is left null so the name decides the target. Every
        /// call registers its node in IdRefDictionary under idRef, so idRef values must be unique
        /// per build for the tags to stay distinct.
        /// </summary>
        private System.Activities.Activity CreateKillProcess(string processName, string idRef)
        {
            return (System.Activities.Activity)this.Init(new UiPath.Core.Activities.KillProcess() {ProcessName = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = processName, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1}, Process = null, AppliesTo = null, ContinueOnError = null, DisplayName = "Kill Process"}, idRef);
        }

        /// <summary>
        /// Builds a simulated single left click at the centre of the element, with no key modifiers
        /// and a 2000 ms timeout for finding the target. The id text is turned into a Guid through
        /// the type converter, so a malformed id throws while the tree is being built rather than
        /// at run time.
        /// </summary>
        private System.Activities.Activity CreateClick(string selector, string informativeScreenshot, string id, string displayName, string idRef)
        {
            return (System.Activities.Activity)this.Init(new UiPath.Core.Activities.Click() {KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers>() {Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>"}, EvaluationOrder = -1}, CursorPosition = new UiPath.Core.Activities.CursorPosition() {OffsetX = new System.Activities.InArgument<int>() {Expression = null, EvaluationOrder = -1}, OffsetY = new System.Activities.InArgument<int>() {Expression = null, EvaluationOrder = -1}, Position = UiPath.Core.Position.Center}, SimulateClick = new System.Activities.InArgument<bool>() {Expression = new System.Activities.Expressions.Literal<bool>() {Value = true, Result = null, DisplayName = "Literal<Boolean>"}, EvaluationOrder = -1}, Target = new UiPath.Core.Activities.Target() {Selector = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = selector, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1}, TimeoutMS = new System.Activities.InArgument<int>() {Expression = new System.Activities.Expressions.Literal<int>() {Value = 2000, Result = null, DisplayName = "Literal<Int32>"}, EvaluationOrder = -1}, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>() {Expression = null, EvaluationOrder = -1}, InformativeScreenshot = informativeScreenshot, Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(id)))}, SendWindowMessages = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType>() {Value = UiPath.Core.ClickType.Single, Result = null, DisplayName = "Literal<ClickType>"}, EvaluationOrder = -1}, MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton>() {Value = UiPath.Core.MouseButton.Left, Result = null, DisplayName = "Literal<MouseButton>"}, EvaluationOrder = -1}, DelayMS = null, CursorMotionType = null, DelayBefore = null, AlterIfDisabled = null, ContinueOnError = null, DisplayName = displayName}, idRef);
        }

        /// <summary>
        /// Holds the node tags added during construction. GetImplementation uses them as the
        /// starting contents of each new IdRefDictionary.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// Tags a node in the constructor dictionary and returns it unchanged so it can be used
        /// inline. Dictionary.Add throws if the same node is added twice.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            this.ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Rebuilt on every GetImplementation call. It maps each tagged activity node to its idRef
        /// string, such as "RetryScope_1".
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Returns the node it was given so the call can wrap an object initializer inline; callers
        /// cast the result back to Activity. It must run after IdRefDictionary is assigned in
        /// GetImplementation, and the same node passed twice makes Add throw.
        /// </summary>
        private object Init(object node, string idRef)
        {
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
