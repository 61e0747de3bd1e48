/*
 * Defines a workflow activity that attaches to an open browser window, clicks a 'Konsulent'
 * element and then clicks a link whose selector names a tray, logging a start and an end message
 * around these steps. The constructor gives the tray-name input a default value and registers the
 * namespaces and assemblies that the Visual Basic expressions need. It also points the activity's
 * Implementation at GetImplementation, which builds a fresh activity tree each time the runtime
 * asks for one. That tree wraps the work in a TryCatch. Under a condition read from resources, the
 * TryCatch saves the process's current directory, switches it, and puts it back in both the catch
 * path and the finally path. While the tree is being built, Init records each tagged node with its
 * id in IdRefDictionary, so the constructor must set ConstructorIdRefDictionary before
 * GetImplementation runs.
 */
namespace QuabeDex {
    /// <summary>
    /// Shows up as a browsable designer item in the 'ElvoTix' category. The Description attribute
    /// holds an opaque encoded string that nothing in this class reads.
    /// </summary>
    [System.ComponentModel.Browsable(true), System.ComponentModel.Category("ElvoTix"), System.ComponentModel.DisplayName("NavigateToTaskTray"), System.ComponentModel.Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]    public class NavigateToTaskTray : System.Activities.Activity {
        /// <summary>
        /// Names the tray to open. The constructor gives it a literal default, so a caller that
        /// binds nothing still gets a value. Inside the tree it appears only as placeholder text in
        /// the second click's selector.
        /// </summary>
        [System.ComponentModel.Category("Input")]
        public System.Activities.InArgument<string> in_TrayName { get; set; }
        /// <summary>
        /// Reads resources named after this class from its own assembly. GetImplementation fetches
        /// the condition text (key rv4) and the directory expression (key rv13) from it on every
        /// tree build, so the lookups happen then and not at construction.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.NavigateToTaskTray", typeof(QuabeDex.NavigateToTaskTray).Assembly);
        /// <summary>
        /// ConstructorIdRefDictionary is created first because GetImplementation copies it, and
        /// copying a null dictionary would throw ArgumentNullException.
        /// </summary>
        public NavigateToTaskTray() {
            // Holds ids registered while the constructor runs. GetImplementation seeds each new
            // IdRefDictionary from this map.
            ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
            // Sets the default tray name as a constant Literal expression. Assigning in_TrayName
            // from outside replaces this whole argument, not only its value.
            in_TrayName = new System.Activities.InArgument<string>(new System.Activities.Expressions.Literal<string>() { Value = "Gennemførte rekrutteringer til opfølgning", DisplayName = "Literal<String>" });
            // Lists the namespace imports that the tree's Visual Basic expressions, such as
            // System.Environment.CurrentDirectory and the LogMessage texts, are resolved against.
            // Removing an import that an expression relies on breaks that expression.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new string[]{"System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate", "UiPath.UIAutomationNext.Enums"});
            // Lists the assemblies those expressions may load types from. It should cover every
            // type the expressions name, alongside the namespace list above.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new System.Activities.Expressions.AssemblyReference[]{new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Activities")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("mscorlib")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Data")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Drawing")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Core")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Xml")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("PresentationFramework")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("WindowsBase")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("PresentationCore")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Xaml")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities.Design")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.ValueTuple")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.Excel")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.Memory")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Composition")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("System.ServiceModel")}, new System.Activities.Expressions.AssemblyReference() {
                AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext")}});
            // Assigns the method group, not its result. The workflow runtime calls
            // GetImplementation when it needs the child tree, so no tree is built at this point.
            this.Implementation = GetImplementation;
            // Attaches a generated expressions object, built with a reference to this activity, as
            // the root for compiled expressions in the implementation. Its type lives in
            // Namespace_ba49 and is not defined in this class.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_ba49.NavigateToTaskTray_Expressions(this));
        }
        /// <summary>
        /// Returns a brand-new activity tree on every call. IdRefDictionary is replaced first, and
        /// then each node wrapped in Init is added to it as the object initializers run.
        /// Dictionary.Add throws on a duplicate key, so putting the same node object through Init
        /// twice in one build would fail. Separate builds never collide because each one gets a
        /// fresh dictionary.
        /// </summary>
        private System.Activities.Activity GetImplementation() {
            // Makes a copy rather than sharing the reference, so ids added by Init during this
            // build do not end up in ConstructorIdRefDictionary.
            this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Keeps the directory that was current before the Try step changed it. It is declared
            // on the outer Sequence, not inside Try, so that the Catch handler and the Finally
            // step can still see it; both refer to it through the name text
            // ____currentDirectory____ in Visual Basic expressions.
            System.Activities.Variable<string> currentDirectory = new System.Activities.Variable<string>() {
                Name = "____currentDirectory____", 
                Modifiers = System.Activities.VariableModifiers.None};
            // The Try sequence first switches the directory if the condition holds, then logs
            // 'Start' and attaches to a browser window matching the app and url pattern. It clicks
            // the 'Konsulent' span, then the anchor whose aaname selector holds the
            // {{in_TrayName}} placeholder, and finally logs 'End'. Both clicks are simulated
            // single left clicks at the element centre, with timeout and wait-for-ready left
            // unset. If any step throws, Catch runs and then Finally; otherwise only Finally runs
            // after the body.
            return ((System.Activities.Activity)(new System.Activities.Statements.Sequence() {
                    Variables = {
                        currentDirectory}, 
                    Activities = {
                        new System.Activities.Statements.TryCatch() {
                            // Catches every System.Exception, so any failure in the body passes
                            // through this handler before it propagates.
                            Catches = {
                                new System.Activities.Statements.Catch<System.Exception>() {
                                    // Restores the saved directory and then re-raises the same
                                    // exception with Rethrow. The restore has to come first,
                                    // because nothing placed after Rethrow in this sequence would
                                    // run. Finally later restores again with the same saved value,
                                    // so the second assignment leaves the directory as it is.
                                    Action = new System.Activities.ActivityAction<System.Exception>() {
                                        Handler = new System.Activities.Statements.Sequence() {
                                            Activities = {
                                                new System.Activities.Statements.If() {
                                                    // Uses the same condition text, resource key rv4, as
                                                    // the If steps in Try and Finally, so the restore is
                                                    // guarded by the same expression that guarded the
                                                    // save.
                                                    Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))), 
                                                    Then = new System.Activities.Statements.Sequence() {
                                                        Activities = {
                                                            new System.Activities.Statements.Assign() {
                                                                // Writes through a Visual Basic reference to
                                                                // System.Environment.CurrentDirectory. This changes
                                                                // the working directory of the whole process, not
                                                                // just of this workflow.
                                                                To = new System.Activities.OutArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                                                    ExpressionText = "System.Environment.CurrentDirectory", 
                                                                    Result = null, 
                                                                    DisplayName = "VisualBasicReference<String>"}), 
                                                                Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")), 
                                                                DisplayName = "Assign"}}, 
                                                        DisplayName = "Sequence"}, 
                                                    Else = null, 
                                                    DisplayName = "If"}, 
                                                new System.Activities.Statements.Rethrow() {
                                                    DisplayName = "Rethrow"}}, 
                                            DisplayName = "Sequence"}, 
                                        DisplayName = "ActivityAction`1"}}}, 
                            Try = new System.Activities.Statements.Sequence() {
                                Activities = {
                                    new System.Activities.Statements.If() {
                                        // Saves, then switches. The first Assign copies the
                                        // process's current directory into currentDirectory, and
                                        // the second sets the directory to the expression stored
                                        // under key rv13. If the two were swapped, the new
                                        // directory would be saved instead of the old one, and the
                                        // later restores would leave the switched directory in
                                        // place.
                                        Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))), 
                                        Then = new System.Activities.Statements.Sequence() {
                                            Activities = {
                                                new System.Activities.Statements.Assign() {
                                                    // Targets the variable object directly through
                                                    // VariableReference, while the restores in Catch and
                                                    // Finally read it by its name text. Changing the
                                                    // variable's Name would therefore break only those
                                                    // name-based reads.
                                                    To = new System.Activities.OutArgument<string>(new System.Activities.Expressions.VariableReference<string>() {
                                                        Variable = currentDirectory, 
                                                        Result = null, 
                                                        DisplayName = "VariableReference<String>"}), 
                                                    Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("System.Environment.CurrentDirectory")), 
                                                    DisplayName = "Assign"}, 
                                                new System.Activities.Statements.Assign() {
                                                    To = new System.Activities.OutArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                                        ExpressionText = "System.Environment.CurrentDirectory", 
                                                        Result = null, 
                                                        DisplayName = "VisualBasicReference<String>"}), 
                                                    Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(_rm.GetString("rv13"))), 
                                                    DisplayName = "Assign"}}, 
                                            DisplayName = "Sequence"}, 
                                        Else = null, 
                                        DisplayName = "If"}, 
                                    ((System.Activities.Activity)(this.Init(new System.Activities.Statements.Sequence() {
                                        Activities = {
                                            ((System.Activities.Activity)(this.Init(new UiPath.Core.Activities.LogMessage() {
                                                Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>("\"Start - ElvoTix_NavigateToTaskTray\"")), 
                                                Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>(new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() { Value = UiPath.Core.Activities.LogLevel.Info, DisplayName = "Literal<LogLevel>" }), 
                                                DisplayName = "Log Message"}, "LogMessage_1"))), 
                                            ((System.Activities.Activity)(this.Init(new UiPath.Core.Activities.BrowserScope() {
                                                Selector = new System.Activities.InArgument<string>(new System.Activities.Expressions.Literal<string>() { Value = "<html app='Firefox.exe' url='*elvotix.example*' />", DisplayName = "Literal<String>" }), 
                                                BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>(new System.Activities.Expressions.Literal<UiPath.Core.BrowserType>() { Value = UiPath.Core.BrowserType.Firefox, DisplayName = "Literal<BrowserType>" }), 
                                                SearchScope = null, 
                                                Browser = null, 
                                                TimeoutMS = null, 
                                                UiBrowser = null, 
                                                Reference = null, 
                                                ContentHash = default(string), 
                                                Body = new System.Activities.ActivityAction<object>() {
                                                    Argument = new System.Activities.DelegateInArgument<object>() {
                                                        Name = "ContextTarget"}, 
                                                    Handler = ((System.Activities.Activity)(this.Init(new System.Activities.Statements.Sequence() {
                                                        Activities = {
                                                            ((System.Activities.Activity)(this.Init(new UiPath.Core.Activities.Click() {
                                                                KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>(new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers>() { Value = UiPath.Core.Activities.KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" }), 
                                                                CursorPosition = new UiPath.Core.Activities.CursorPosition() {
                                                                    OffsetX = new System.Activities.InArgument<int>(), 
                                                                    OffsetY = new System.Activities.InArgument<int>(), 
                                                                    Position = UiPath.Core.Position.Center}, 
                                                                SimulateClick = new System.Activities.InArgument<bool>(new System.Activities.Expressions.Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" }), 
                                                                SendWindowMessages = null, 
                                                                CursorMotionType = null, 
                                                                ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>(new System.Activities.Expressions.Literal<UiPath.Core.ClickType>() { Value = UiPath.Core.ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" }), 
                                                                MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>(new System.Activities.Expressions.Literal<UiPath.Core.MouseButton>() { Value = UiPath.Core.MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" }), 
                                                                DelayMS = null, 
                                                                DelayBefore = null, 
                                                                AlterIfDisabled = null, 
                                                                Target = new UiPath.Core.Activities.Target() {
                                                                    Selector = new System.Activities.InArgument<string>(new System.Activities.Expressions.Literal<string>() { Value = "<webctrl aaname='Konsulent' tag='SPAN' />", DisplayName = "Literal<String>" }), 
                                                                    TimeoutMS = new System.Activities.InArgument<int>(), 
                                                                    WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>(), 
                                                                    InformativeScreenshot = "f7aa947db9bf047c05686cacc3eece6f", 
                                                                    Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("7ff35b8d-7968-4a46-be21-8b88627ec33b")))}, 
                                                                ContinueOnError = null, 
                                                                DisplayName = "Click 'Konsulent'"}, "Click_2"))), 
                                                            ((System.Activities.Activity)(this.Init(new UiPath.Core.Activities.Click() {
                                                                KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>(new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers>() { Value = UiPath.Core.Activities.KeyModifiers.None, DisplayName = "Literal<KeyModifiers>" }), 
                                                                CursorPosition = new UiPath.Core.Activities.CursorPosition() {
                                                                    OffsetX = new System.Activities.InArgument<int>(), 
                                                                    OffsetY = new System.Activities.InArgument<int>(), 
                                                                    Position = UiPath.Core.Position.Center}, 
                                                                SimulateClick = new System.Activities.InArgument<bool>(new System.Activities.Expressions.Literal<bool>() { Value = true, DisplayName = "Literal<Boolean>" }), 
                                                                SendWindowMessages = null, 
                                                                CursorMotionType = null, 
                                                                ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>(new System.Activities.Expressions.Literal<UiPath.Core.ClickType>() { Value = UiPath.Core.ClickType.CLICK_SINGLE, DisplayName = "Literal<ClickType>" }), 
                                                                MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>(new System.Activities.Expressions.Literal<UiPath.Core.MouseButton>() { Value = UiPath.Core.MouseButton.BTN_LEFT, DisplayName = "Literal<MouseButton>" }), 
                                                                DelayMS = null, 
                                                                DelayBefore = null, 
                                                                AlterIfDisabled = null, 
                                                                Target = new UiPath.Core.Activities.Target() {
                                                                    Selector = new System.Activities.InArgument<string>(new System.Activities.Expressions.Literal<string>() { Value = "<webctrl tag='A' aaname='{{in_TrayName}}' />", DisplayName = "Literal<String>" }), 
                                                                    TimeoutMS = new System.Activities.InArgument<int>(), 
                                                                    WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady>(), 
                                                                    InformativeScreenshot = "474aaddc3f1973d1d152304b1a71754d", 
                                                                    Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom("4a412075-05dd-4763-8676-162762b69468")))}, 
                                                                ContinueOnError = null, 
                                                                DisplayName = "Click 'Tray'"}, "Click_1")))}, 
                                                        DisplayName = "Do"}, "Sequence_2"))), 
                                                    DisplayName = "ActivityAction`1"}, 
                                                InformativeScreenshot = "d058b7704c1d3a0f4d03568f1fd1f5da", 
                                                ContinueOnError = null, 
                                                DisplayName = "Attach Browser 'chrome.exe Calmelor'"}, "BrowserScope_1"))), 
                                            ((System.Activities.Activity)(this.Init(new UiPath.Core.Activities.LogMessage() {
                                                Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>("\"End - ElvoTix_NavigateToTaskTray\"")), 
                                                Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>(new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() { Value = UiPath.Core.Activities.LogLevel.Info, DisplayName = "Literal<LogLevel>" }), 
                                                DisplayName = "Log Message"}, "LogMessage_2")))}, 
                                        DisplayName = "ElvoTix_NavigateToTaskPage"}, "Sequence_1")))}, 
                                DisplayName = "Sequence"}, 
                            Finally = new System.Activities.Statements.If() {
                                Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))), 
                                Then = new System.Activities.Statements.Sequence() {
                                    Activities = {
                                        new System.Activities.Statements.Assign() {
                                            // Runs after the body whether it succeeded or failed,
                                            // putting back the directory saved in Try. On the
                                            // failure path this repeats the restore that Catch has
                                            // already done.
                                            To = new System.Activities.OutArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicReference<string>() {
                                                ExpressionText = "System.Environment.CurrentDirectory", 
                                                Result = null, 
                                                DisplayName = "VisualBasicReference<String>"}), 
                                            Value = new System.Activities.InArgument<string>(new Microsoft.VisualBasic.Activities.VisualBasicValue<string>("____currentDirectory____")), 
                                            DisplayName = "Assign"}}, 
                                    DisplayName = "Sequence"}, 
                                Else = null, 
                                DisplayName = "If"}, 
                            DisplayName = "TryCatch"}}, 
                    DisplayName = "Sequence"}));
        }
        /// <summary>
        /// Maps each node object to its id string. It is the seed copied into IdRefDictionary at
        /// the start of each tree build, so it must be non-null by then.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// Records a node with its id in the constructor-time map and returns the same node, so the
        /// call can sit inline in an object initializer. Add throws if that node is already
        /// present.
        /// </summary>
        private object InitFromConstructor(object node, string idRef) {
            // Ids are stored as values, so two different nodes may share an id; only adding the
            // same node twice throws.
            this.ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }
        /// <summary>
        /// Maps each node to its id for the current build, for example 'LogMessage_1' or 'Click_2'.
        /// It is replaced at the start of every GetImplementation call.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Wraps a node inline inside the tree initializer: it records the node with its id, then
        /// hands the node back unchanged, which is why call sites cast the result to Activity. It
        /// must run only after GetImplementation has assigned IdRefDictionary; an earlier call
        /// would hit a null dictionary.
        /// </summary>
        private object Init(object node, string idRef) {
            // Keys on the node object, so one node can hold only one id per build. A second Init
            // on the same node throws ArgumentException and stops the tree build.
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
