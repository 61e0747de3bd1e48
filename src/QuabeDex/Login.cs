/*
 * Defines a UiPath workflow activity that signs in to a web application: it logs a start message,
 * may replace the caller's user name and password with a stored robot credential, opens a private
 * browser at in_Url, fills the text and password inputs, clicks the submit element and logs an end
 * message. The constructor registers the namespaces, assemblies and compiled-expression root that
 * the Visual Basic expressions need, then installs GetImplementation as the Implementation
 * delegate. Conditions and one directory value are read from resource strings through _rm each
 * time the tree is built. A TryCatch around the work may save and change
 * Environment.CurrentDirectory, and then restores it both in the catch handler and in the finally
 * block. Init records each named node in IdRefDictionary, which GetImplementation resets before
 * any node is created.
 */
namespace QuabeDex {
    
    
    /// <summary>
    /// Browsable(true) lets designer property grids show the activity, and Category and DisplayName
    /// place and label it there. The Description value is a fixed string that is carried exactly as
    /// it stands.
    /// </summary>
    [System.ComponentModel.BrowsableAttribute(true)]
    [System.ComponentModel.CategoryAttribute("ElvoTix")]
    [System.ComponentModel.DisplayName("Login")]
    [System.ComponentModel.DescriptionAttribute("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class Login : System.Activities.Activity {
        
        #region XML serialized properties
        
        /// <summary>
        /// Used as the text typed into the first text input on the page. When the rv17 condition
        /// holds, the credential step overwrites it with the user name stored in the
        /// "ElvoTix_Credential" asset before the browser opens.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<System.String> in_Username {get; set;}
        
        /// <summary>
        /// Target address for the Open Browser step, evaluated through the "in_Url" Visual Basic
        /// expression. The constructor gives it a literal default, so it has a usable value even
        /// when a caller binds nothing. A caller that binds its own argument replaces that default.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<System.String> in_Url {get; set;}
        
        /// <summary>
        /// Typed into the password field as a SecureString, so the plain text never passes through
        /// a string argument here. When rv17 holds, the value comes from the "ElvoTix_Credential"
        /// asset instead of the caller.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Input")]
        public System.Activities.InArgument<System.Security.SecureString> in_Password {get; set;}
        #endregion
        
        /// <summary>
        /// Reads strings from the "QuabeDex.Login" resource set embedded in this assembly.
        /// GetImplementation uses the keys rv4, rv13 and rv17 to get Visual Basic expression text
        /// for the conditions and the new working directory. The texts are read again on every
        /// build of the tree, so a change to the resources affects the next build.
        /// ResourceManager.GetString returns null for a key it cannot find.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.Login", typeof(Login).Assembly);

        /// <summary>
        /// The order here matters. The IdRef dictionary must exist before anything could register
        /// into it. The expression namespaces, references and compiled root must be attached to
        /// this instance before the runtime evaluates any Visual Basic text in the body.
        /// </summary>
        public Login() {
            // Starts empty on each instance. GetImplementation copies it into a fresh
            // IdRefDictionary on every build, so anything registered through InitFromConstructor
            // appears in every build.
            this.ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
            var __refInArg21 = "https://elvotix.example/isak/?module=user&page=Authentication&action=login";
            var __refInArg22 = "Literal<String>";
            // A Literal expression gives in_Url a constant default value that needs no expression
            // compilation. Reassigning in_Url after construction replaces this default entirely.
            this.in_Url = new System.Activities.InArgument<System.String> { Expression = new System.Activities.Expressions.Literal<System.String> { Value = __refInArg21, Result = null, DisplayName = __refInArg22 }, EvaluationOrder = -1 };
            // Namespaces that Visual Basic expression text in this activity may use without
            // qualification, such as System.Environment or UiPath types. Removing an entry can
            // stop expressions that rely on it from resolving.
            global::System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new[] {@"System.Activities", @"System.Activities.Statements", @"System.Activities.Expressions", @"System.Activities.Validation", @"System.Activities.XamlIntegration", @"Microsoft.VisualBasic", @"Microsoft.VisualBasic.Activities", @"System", @"System.Collections", @"System.Collections.Generic", @"System.Data", @"System.Diagnostics", @"System.Drawing", @"System.IO", @"System.Linq", @"System.Net.Mail", @"System.Xml", @"System.Xml.Linq", @"UiPath.Core", @"UiPath.Core.Activities", @"System.Windows.Markup", @"UiPath.UIAutomationNext.Enums", @"System.Collections.ObjectModel", @"System.Activities.DynamicUpdate", @"System.Security"});
            // Assemblies searched when Visual Basic expressions are resolved. UiPath and System
            // assemblies appear here so that the types used by the credential, browser and input
            // steps can be found.
            global::System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new[] {
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("Microsoft.VisualBasic") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("mscorlib") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("PresentationCore") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("PresentationFramework") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Activities") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.ComponentModel.Composition") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.ComponentModel.TypeConverter") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Core") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Data") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Data.DataSetExtensions") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Drawing") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Linq") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Memory") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.ObjectModel") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.ServiceModel") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.ValueTuple") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Xaml") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Xml") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("System.Xml.Linq") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.Excel") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.Mail") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.OCR.Activities.Design") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.System.Activities") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.System.Activities.Design") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.UiAutomation.Activities") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.UIAutomationCore") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("UiPath.UIAutomationNext") },
                new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName("WindowsBase") }});
            // Implementation is a delegate that the workflow runtime calls to get this activity's
            // body. Pointing it at GetImplementation means the tree is built on demand, each time
            // the runtime asks for it.
            this.Implementation = this.GetImplementation;
            // Attaches a Login_Expressions object, built around this activity, as the
            // compiled-expression root. The runtime can then evaluate the Visual Basic expressions
            // through it instead of interpreting their text.
            global::System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_7809.Login_Expressions(this));
        }
        
        /// <summary>
        /// Builds and returns a new activity tree on every call. The top Sequence owns the
        /// saved-directory variable and holds a TryCatch. The Try runs an optional directory change
        /// followed by the login steps. The Catch restores the directory and rethrows, and the
        /// Finally restores it again. Every node passed to Init is recorded in IdRefDictionary
        /// under its id string.
        /// </summary>
        private System.Activities.Activity GetImplementation() {
            // Resets IdRefDictionary to a copy of the constructor entries before any Init call
            // runs. This keeps repeated builds from stacking up entries, and it must run first
            // because Init writes into this dictionary.
            this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Holds the working directory captured in the Try block. The Visual Basic expressions
            // in the Catch and Finally read it by the literal name "____currentDirectory____".
            // Renaming the variable without changing those expression texts would break the
            // restore steps.
            var currentDirectoryVariable = new System.Activities.Variable<string>(@"____currentDirectory____");
            return new System.Activities.Statements.Sequence {
                Variables = { currentDirectoryVariable },
                Activities = {
                    new System.Activities.Statements.TryCatch {
                        // A single Catch<Exception>, so any exception thrown by the Try sequence
                        // reaches the handler below.
                        Catches = {
                            new System.Activities.Statements.Catch<System.Exception> {
                                // The handler first restores the working directory if the same
                                // resource condition holds, then rethrows. The caller still sees
                                // the original failure, but the process directory is back before
                                // the fault leaves this activity.
                                Action = new System.Activities.ActivityAction<System.Exception> {
                                    Handler = new System.Activities.Statements.Sequence {
                                        Activities = {
                                            new System.Activities.Statements.If {
                                                // The same rv4 resource condition that guards the
                                                // save step in the Try. If the expression gives the
                                                // same result each time, the directory is restored
                                                // only when it was saved, so the null initial value
                                                // of the variable is never written back.
                                                Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
                                                Then = new System.Activities.Statements.Sequence {
                                                    Activities = {
                                                        new System.Activities.Statements.Assign {
                                                            // Writes the value saved in the
                                                            // ____currentDirectory____ variable back into
                                                            // Environment.CurrentDirectory through a Visual
                                                            // Basic reference expression.
                                                            To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = @"System.Environment.CurrentDirectory", Result = null, DisplayName = @"VisualBasicReference<String>" }, EvaluationOrder = -1 },
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
                                                            DisplayName = @"Assign"}},
                                                    DisplayName = @"Sequence"},
                                                Else = null,
                                                DisplayName = @"If"},
                                            new System.Activities.Statements.Rethrow {DisplayName = @"Rethrow"}},
                                        DisplayName = @"Sequence"},
                                    DisplayName = @"ActivityAction`1"}}},
                        Try = new System.Activities.Statements.Sequence {
                            Activities = {
                                new System.Activities.Statements.If {
                                    // Guards the save-and-change step. When the condition is
                                    // false, the process keeps its current directory, and the
                                    // matching guards in the Catch and Finally skip their
                                    // restores.
                                    Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
                                    Then = new System.Activities.Statements.Sequence {
                                        Activities = {
                                            new System.Activities.Statements.Assign {
                                                // Captures the current directory into the variable
                                                // before the next Assign overwrites it. If these two
                                                // steps were swapped, the later restores would write
                                                // back the new directory, or null, instead of the
                                                // original one.
                                                To = new System.Activities.OutArgument<System.String> { Expression = new System.Activities.Expressions.VariableReference<System.String> { Variable = currentDirectoryVariable, Result = null, DisplayName = @"VariableReference<String>" }, EvaluationOrder = -1 },
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"System.Environment.CurrentDirectory")),
                                                DisplayName = @"Assign"},
                                            new System.Activities.Statements.Assign {
                                                To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = @"System.Environment.CurrentDirectory", Result = null, DisplayName = @"VisualBasicReference<String>" }, EvaluationOrder = -1 },
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv13"))),
                                                DisplayName = @"Assign"}},
                                        DisplayName = @"Sequence"},
                                    Else = null,
                                    DisplayName = @"If"},
                                ((System.Activities.Statements.Sequence)(this.Init(new System.Activities.Statements.Sequence {
                                    Activities = {
                                        ((UiPath.Core.Activities.LogMessage)(this.Init(new UiPath.Core.Activities.LogMessage {Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>(@"""Start - ElvoTix_Login""")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel> { Value = ((global::UiPath.Core.Activities.LogLevel)(8)), Result = null, DisplayName = @"Literal<LogLevel>" }, EvaluationOrder = -1 }, DisplayName = @"Log Message"}, "LogMessage_1"))),
                                        ((System.Activities.Statements.If)(this.Init(new System.Activities.Statements.If {
                                            Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv17"))),
                                            Then = ((UiPath.Core.Activities.GetRobotCredential)(this.Init(new UiPath.Core.Activities.GetRobotCredential {AssetName = new System.Activities.InArgument<System.String> { Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"ElvoTix_Credential", Result = null, DisplayName = @"Literal<String>" }, EvaluationOrder = -1 }, Username = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>{ExpressionText = @"in_Username", Result = null, DisplayName = @"VisualBasicReference<String>"}, EvaluationOrder = -1 }, Password = new System.Activities.OutArgument<System.Security.SecureString> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Security.SecureString>{ExpressionText = @"in_Password", Result = null, DisplayName = @"VisualBasicReference<SecureString>"}, EvaluationOrder = -1 }, TimeoutMS = null, FolderPath = null, DisplayName = @"Get Credential"}, "GetRobotCredential_2"))),
                                            Else = null,
                                            DisplayName = @"If"}, "If_1"))),
                                        ((UiPath.Core.Activities.OpenBrowser)(this.Init(new UiPath.Core.Activities.OpenBrowser {
                                            Url = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"in_Url")),
                                            Private = new System.Activities.InArgument<bool> { Expression = new System.Activities.Expressions.Literal<bool> { Value = true, Result = null, DisplayName = @"Literal<Boolean>" }, EvaluationOrder = -1 },
                                            NewSession = null,
                                            Hidden = null,
                                            BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType> { Value = ((global::UiPath.Core.BrowserType)(1)), Result = null, DisplayName = @"Literal<BrowserType>" }, EvaluationOrder = -1 },
                                            CommunicationMethod = null,
                                            UserDataFolderMode = null,
                                            UserDataFolderPath = null,
                                            UiBrowser = null,
                                            Reference = null,
                                            ContentHash = null,
                                            Body = new System.Activities.ActivityAction<System.Object> {
                                                Argument = new System.Activities.DelegateInArgument<System.Object>(@"ContextTarget"),
                                                Handler = ((System.Activities.Statements.Sequence)(this.Init(new System.Activities.Statements.Sequence {
                                                    Activities = {
                                                        ((UiPath.Core.Activities.SetValue)(this.Init(new UiPath.Core.Activities.SetValue {Target = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String> { Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<webctrl tag='INPUT' type='text' />", Result = null, DisplayName = @"Literal<String>" }, EvaluationOrder = -1 }, TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = @"73e586f15e5c2e3751d5dbdf0ba209a0", Id = ((System.Guid)(global::System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(@"5211b38d-a256-4279-9d75-647e8df4a402")))}, Text = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"in_Username")), DelayBefore = null, DelayAfter = null, AlterIfDisabled = null, ContinueOnError = null, DisplayName = @"Set Text 'Username'"}, "SetValue_1"))),
                                                        ((UiPath.Core.Activities.TypeSecureText)(this.Init(new UiPath.Core.Activities.TypeSecureText {Target = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String> { Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<webctrl tag='INPUT' type='password' />", Result = null, DisplayName = @"Literal<String>" }, EvaluationOrder = -1 }, TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = @"8cbcbc9d862a09a7a4405285a98a0d86", Id = ((System.Guid)(global::System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(@"c1e2180b-fd65-40eb-b0bb-ad305200cf5b")))}, DeselectAfter = null, SecureText = new System.Activities.InArgument<System.Security.SecureString>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Security.SecureString>(@"in_Password")), SimulateType = new System.Activities.InArgument<System.Boolean> { Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = @"Literal<Boolean>" }, EvaluationOrder = -1 }, SendWindowMessages = null, AlterIfDisabled = null, DelayMS = null, DelayBefore = null, DelayBetweenKeys = null, ClickBeforeTyping = null, EmptyField = null, Activate = new System.Activities.InArgument<System.Boolean> { Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = @"Literal<Boolean>" }, EvaluationOrder = -1 }, ContinueOnError = null, DisplayName = @"Type Secure Text 'Password'"}, "TypeSecureText_1"))),
                                                        ((UiPath.Core.Activities.Click)(this.Init(new UiPath.Core.Activities.Click {Target = new UiPath.Core.Activities.Target {Selector = new System.Activities.InArgument<System.String> { Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<webctrl parentid='submit' tag='SPAN' />", Result = null, DisplayName = @"Literal<String>" }, EvaluationOrder = -1 }, TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = @"27639c8c12b3748abe296e46aa0225f1", Id = ((System.Guid)(global::System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(@"5c5e67ee-eade-4d0e-87d9-2b043c84330d")))}, CursorPosition = new UiPath.Core.Activities.CursorPosition {OffsetX = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = ((global::UiPath.Core.Position)(4))}, SimulateClick = new System.Activities.InArgument<System.Boolean> { Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = @"Literal<Boolean>" }, EvaluationOrder = -1 }, SendWindowMessages = null, CursorMotionType = null, KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = global::UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = @"Literal<KeyModifiers>" }, EvaluationOrder = -1 }, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = global::UiPath.Core.ClickType.CLick, Result = null, DisplayName = @"Literal<ClickType>" }, EvaluationOrder = -1 }, MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = global::UiPath.Core.MouseButton.Left, Result = null, DisplayName = @"Literal<MouseButton>" }, EvaluationOrder = -1 }, DelayMS = null, DelayBefore = null, AlterIfDisabled = null, ContinueOnError = null, DisplayName = @"Click 'Login'"}, "Click_1")))},
                                                    DisplayName = @"Do"}, "Sequence_2"))),
                                                DisplayName = @"ActivityAction`1"},
                                            InformativeScreenshot = null,
                                            ContinueOnError = null,
                                            DisplayName = @"Open Browser"}, "OpenBrowser_1"))),
                                        ((UiPath.Core.Activities.LogMessage)(this.Init(new UiPath.Core.Activities.LogMessage {Message = new System.Activities.InArgument<object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<object>(@"""End - ElvoTix_Login""")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel> { Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel> { Value = ((global::UiPath.Core.Activities.LogLevel)(8)), Result = null, DisplayName = @"Literal<LogLevel>" }, EvaluationOrder = -1 }, DisplayName = @"Log Message"}, "LogMessage_2")))},
                                    DisplayName = @"ElvoTix_Login"}, "Sequence_1")))},
                            DisplayName = @"Sequence"},
                        Finally = new System.Activities.Statements.If {
                            Condition = new System.Activities.InArgument<bool>(new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(_rm.GetString("rv4"))),
                            Then = new System.Activities.Statements.Sequence {
                                Activities = {
                                    new System.Activities.Statements.Assign {
                                        // The Finally restore under the same condition. It runs
                                        // after the Try sequence, including the success path where
                                        // the Catch never runs, so the changed directory does not
                                        // outlast the activity.
                                        To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = @"System.Environment.CurrentDirectory", Result = null, DisplayName = @"VisualBasicReference<String>" }, EvaluationOrder = -1 },
                                        Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
                                        DisplayName = @"Assign"}},
                                DisplayName = @"Sequence"},
                            Else = null,
                            DisplayName = @"If"},
                        DisplayName = @"TryCatch"}},
                DisplayName = @"Sequence"};
        }
        
        #region Dictionaries
        
        /// <summary>
        /// Node-to-id map filled while the constructor runs. GetImplementation copies its entries
        /// into each new IdRefDictionary.
        /// </summary>
        internal System.Collections.Generic.Dictionary<System.Object, System.String> ConstructorIdRefDictionary {get; set;}
        
        /// <summary>
        /// Registers a node during construction and returns it, so it can wrap an object creation
        /// expression inline. Dictionary.Add throws if the same node object is registered twice.
        /// </summary>
        private System.Object InitFromConstructor(System.Object node, System.String idRef) {
            this.ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }
        
        /// <summary>
        /// Node-to-id map for the tree most recently built by GetImplementation, for example the
        /// Open Browser node mapped to "OpenBrowser_1". It is null until GetImplementation runs for
        /// the first time.
        /// </summary>
        internal System.Collections.Generic.Dictionary<System.Object, System.String> IdRefDictionary {get; set;}
        
        /// <summary>
        /// Records a node under its id and returns the same object, so each build step can be
        /// written as a cast around Init. Because it writes to IdRefDictionary, it is only usable
        /// while GetImplementation is building.
        /// </summary>
        private System.Object Init(System.Object node, System.String idRef) {
            // Dictionary.Add rejects a duplicate key. This causes no conflict here because every
            // build creates new node objects and resets the dictionary first.
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }
        #endregion
    }
}
