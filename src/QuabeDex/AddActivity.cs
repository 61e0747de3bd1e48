/*
 * Drives a browser page through a fixed sequence of clicks, one checkbox check and a five-second
 * pause, packaged as a reusable workflow activity whose behavior comes entirely from the tree
 * assigned to Implementation. The constructor sets a default for the activity-type input,
 * registers the namespaces and assemblies that the tree's Visual Basic expressions need, and
 * points Implementation at GetImplementation. GetImplementation builds the tree. The browser steps
 * run between a start and an end log message inside a TryCatch. When the condition read from
 * resource "rv4" holds, the TryCatch saves the process current directory and switches it, then
 * restores it both in the catch handler, before rethrowing, and in the finally block. Every node
 * built there passes through Init, which records it with an id string in IdRefDictionary; each
 * build reseeds that dictionary from ConstructorIdRefDictionary.
 */
using System;
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Statements;
using System.Collections.Generic;
using System.ComponentModel;

namespace QuabeDex
{

    /// <summary>
    /// Designer-facing attributes: Browsable(true) lets property grids list the type, and Category
    /// and DisplayName give the group and label it appears under. The Description value is kept
    /// exactly as written. Because the class derives from Activity rather than CodeActivity, there
    /// is no Execute override; all run-time work is done by the activity tree returned from
    /// GetImplementation.
    /// </summary>
    [Browsable(true)]
    [Category("ElvoTix")]
    [DisplayName("AddActivity")]
    [Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class AddActivity : System.Activities.Activity
    {

        #region Properties

        /// <summary>
        /// Input text for the activity type. The constructor assigns a literal default, so a caller
        /// that binds nothing still supplies that fixed text, while a caller that binds its own
        /// argument replaces the default object entirely.
        /// </summary>
        [Category("Input")]
        public InArgument<string> in_ActivityType { get; set; }

        /// <summary>
        /// Input text for the recipient. Unlike in_ActivityType it gets no default in the
        /// constructor, so the property stays null unless the caller or designer sets it.
        /// </summary>
        [Category("Input")]
        public InArgument<string> in_Recipient { get; set; }

        #endregion

        #region Constructors

        /// <summary>
        /// Resource lookup over base name "QuabeDex.AddActivity" in this assembly. It supplies, by
        /// key, the guard condition rv4, the directory expression rv13 and the selectors rv39,
        /// rv44, rv49, rv54 and rv59. ResourceManager.GetString returns null for a key absent from
        /// the resources, which would leave the corresponding condition, expression or selector
        /// without text. Being a field initializer, it is ready before the constructor body and
        /// before any call to GetImplementation.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.AddActivity", typeof(AddActivity).Assembly);

        /// <summary>
        /// Order matters here. The constructor dictionary must exist before any build, because
        /// GetImplementation copies it. The namespace and reference lists must be attached to this
        /// activity before its VB expressions are resolved. Implementation only stores a delegate,
        /// so no activity tree is built until the runtime asks for one.
        /// </summary>
        public AddActivity()
        {

            // Created first so that the copy in GetImplementation never receives null. The
            // Dictionary copy constructor throws ArgumentNullException on a null source, so moving
            // this line below the Implementation assignment would still work, but removing it
            // would break every build.
            this.ConstructorIdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
            // Default for in_ActivityType: a Literal<string> yields the same fixed text on every
            // evaluation. EvaluationOrder -1 is the unspecified value in System.Activities, so the
            // runtime picks the order in which this argument is evaluated relative to others.
            this.in_ActivityType = new InArgument<string>() { Expression = new System.Activities.Expressions.Literal<string> { Value = "CRM - Opfølgning på løst rekrutteringsopgave", Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1 };
            // Namespaces that VB expression text inside the implementation may use without
            // qualification; for example, the assignments below name
            // System.Environment.CurrentDirectory. Dropping a namespace that any expression string
            // relies on would stop that expression from resolving.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new string[] { "System.Activities", "System.Activities.Statements", "System.Activities.Expressions", "System.Activities.Validation", "System.Activities.XamlIntegration", "Microsoft.VisualBasic", "Microsoft.VisualBasic.Activities", "System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics", "System.Drawing", "System.IO", "System.Linq", "System.Net.Mail", "System.Xml", "System.Xml.Linq", "UiPath.Core", "UiPath.Core.Activities", "System.Windows.Markup", "System.Collections.ObjectModel", "System.Activities.DynamicUpdate", "System.Text.RegularExpressions", "System.Reflection", "System.Runtime.InteropServices", "UiPath.UIAutomationNext.Enums" });
            // Assemblies in which the types named by the expressions are looked up. Each
            // AssemblyName carries only a simple name, with no version or public key, so
            // resolution goes by name alone against whatever matching assemblies the host can
            // load.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new System.Activities.Expressions.AssemblyReference[] {
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Activities")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("Microsoft.VisualBasic")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("mscorlib")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Data")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Data.DataSetExtensions")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Drawing")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Core")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Xml")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Xml.Linq")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("PresentationFramework")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("WindowsBase")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("PresentationCore")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Xaml")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.System.Activities")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.System.Activities.Design")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.ValueTuple")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.Excel")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("Microsoft.Bcl.AsyncInterfaces")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.Memory")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.Mail")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.OCR.Activities.Design")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.UIAutomationCore")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.ComponentModel.Composition")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("System.ServiceModel")}, 
                new System.Activities.Expressions.AssemblyReference() { AssemblyName =  new System.Reflection.AssemblyName("UiPath.UIAutomationNext")} 
            });

            // The runtime calls this Func<Activity> when it gathers the activity's metadata. Each
            // call builds a brand-new tree, so no activity objects are shared between builds.
            this.Implementation = GetImplementation;
            // Registers a new root object, constructed around this activity, as the
            // compiled-expression root for the implementation. This is the source the workflow
            // runtime consults when it evaluates the VB values and references in the tree below.
            CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new global::Namespace_54b1.AddActivity_Expressions(this));
        }

        #endregion


        #region Implementation

        /// <summary>
        /// Builds the tree bottom-up as locals, because each object initializer needs its children
        /// to exist first. The resulting shape is: an outer Sequence that declares the
        /// saved-directory variable, then a TryCatch whose Try holds the guarded save-and-switch, a
        /// start log, the browser scope and an end log. Its Catch&lt;Exception&gt; restores the
        /// directory under the same guard and rethrows, and its Finally restores it under the same
        /// guard. Every click is a simulated single left click at the element's center, with no key
        /// modifiers and null offsets.
        /// </summary>
        System.Activities.Activity GetImplementation()
        {
            // Reseeded on every build, because Init uses Dictionary.Add, which throws
            // ArgumentException for a key already present. Keys are the node objects themselves
            // and values are id strings such as "Click_1". Starting from a copy of the constructor
            // map also keeps nodes from earlier builds out of this one.
            this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Holds the directory that was current before the switch. Its Name, not the C# local
            // name, is what the VB expressions "____currentDirectory____" in the catch handler and
            // in Finally refer to, so the Name and those expression strings must change together.
            // Modifiers.None leaves it both readable and writable.
            System.Activities.Variable<string> __GetDataTable__Path = new System.Activities.Variable<string>
            {
                Name = "____currentDirectory____",
                Modifiers = System.Activities.VariableModifiers.None
            };
            // Handler for any caught exception. When the rv4 condition holds, it writes the saved
            // directory back into the process current directory and then rethrows, so the original
            // exception still reaches the caller. The workflow runtime only accepts Rethrow inside
            // a TryCatch catch handler, so this sequence must stay attached to the Catch built
            // just below.
            System.Activities.Statements.Sequence __TRYFINALLY__1_SEQUENCE = new System.Activities.Statements.Sequence { Activities = { new System.Activities.Statements.If
            {
                // The same resource key guards the save-and-switch in Try and both restores. As
                // long as the expression gives the same result each time it is evaluated, all
                // three branches are either taken together or skipped together, so a restore is
                // attempted only when a save was made.
                Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4")),
                Then = new System.Activities.Statements.Sequence
                {
                    Activities = { new System.Activities.Statements.Assign
                    {
                        // Assigning through a VisualBasicReference to
                        // System.Environment.CurrentDirectory changes the process-wide working
                        // directory, not a workflow variable. The value comes from the saved
                        // variable, which is referenced by name in the VB text.
                        To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 },
                        Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
                        DisplayName = "Assign"
                    }
                    , }
                    , DisplayName = "Sequence"
                }
                , Else = null, DisplayName = "If", }
            , new System.Activities.Statements.Rethrow
            {
                DisplayName = "Rethrow"
            }
            , }
            , DisplayName = "Sequence"
            };
            // Catches every exception deriving from System.Exception that is raised inside Try,
            // including failures from the clicks and the browser attach. The action declares no
            // named argument, so the handler cannot inspect the exception; Rethrow re-raises the
            // caught exception unchanged.
            System.Activities.Statements.Catch<System.Exception> __TRYFINALLY__1_ARG1 = new System.Activities.Statements.Catch<System.Exception>
            {
                Action = new System.Activities.ActivityAction<System.Exception>
                {
                    DisplayName = "ActivityAction`1", Handler = __TRYFINALLY__1_SEQUENCE
                }
            };
            // Body that the browser scope runs after it attaches. The scope passes the browser in
            // through the argument named ContextTarget, and the partial selectors below are
            // resolved within that browser. The steps run strictly in order: click the link with
            // aaname 'Stamkort', click the element with id 'infoCompany', click the targets from
            // rv39, rv44 and rv49, check the box whose selector is the VB expression rv54
            // (evaluated at run time rather than taken as literal text), click the target from
            // rv59, then delay. The duration string "00:00:05" converts to a TimeSpan of 5
            // seconds.
            System.Activities.ActivityAction<object> __IOD1Scope_ACTION = new System.Activities.ActivityAction<object>
            {
                Argument = new System.Activities.DelegateInArgument<object> { Name = "ContextTarget" }
                , DisplayName = "ActivityAction`1", Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                {
                    Activities = {
                    (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<webctrl aaname='Stamkort' tag='A' />", Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "bda152cae20646e36c703b7ab4724f17"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"390d85f5-9f16-4b44-8cc4-6a4fb37f1e41")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Stamkort'"
                    }, "Click_1")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<webctrl id='infoCompany' tag='A' />", Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "ff5532c69d94c463907169a1f59cdbf4"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"390d85f5-9f16-4b44-8cc4-6a4fb37f1e41")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Company'"
                    }, "Click_2")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = _rm.GetString("rv39"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "a84f17da4e1b412664806db28fab77cd"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"390d85f5-9f16-4b44-8cc4-6a4fb37f1e41")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Log'"
                    }, "Click_3")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = _rm.GetString("rv44"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "bf3bdd80915f376d7890b10c582c2178"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"7940ffda-0fba-4344-bcd7-998ed62a47fb")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Tilføj'"
                    }, "Click_4")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = _rm.GetString("rv49"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "d03bc10c060c8424359904dfb9a94d2d"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"796b7278-dc80-48e6-92eb-e644ecc6aaad")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Activity'"
                    }, "Click_5")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Check
                    {
                        Action = new System.Activities.InArgument<UiPath.Core.Activities.CheckType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.CheckType> { Value = UiPath.Core.Activities.CheckType.Check, Result = null, DisplayName = "Literal<CheckType>" }, EvaluationOrder = -1
                        }
                        , DelayBefore = null, DelayAfter = null, AlterIfDisabled = null, ContinueOnError = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv54")))
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "537746f976760ad1bb725fb3f49d4934"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"dabf1987-594f-4848-bef9-231abb9659eb")))
                        }
                        , DisplayName = "Check 'Recipient'"
                    }, "Check_1")
                    , (System.Activities.Activity)Init(new UiPath.Core.Activities.Click
                    {
                        KeyModifiers = new System.Activities.InArgument<UiPath.Core.Activities.KeyModifiers>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.KeyModifiers> { Value = UiPath.Core.Activities.KeyModifiers.None, Result = null, DisplayName = "Literal<KeyModifiers>" }, EvaluationOrder = -1
                        }
                        , CursorPosition = new UiPath.Core.Activities.CursorPosition { OffsetX = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, OffsetY = new InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, Position = UiPath.Core.Position.Center }, SimulateClick = new System.Activities.InArgument<System.Boolean>
                        {
                            Expression = new System.Activities.Expressions.Literal<System.Boolean> { Value = true, Result = null, DisplayName = "Literal<Boolean>" }, EvaluationOrder = -1
                        }
                        , SendWindowMessages = null, CursorMotionType = null, ClickType = new System.Activities.InArgument<UiPath.Core.ClickType>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.ClickType> { Value = UiPath.Core.ClickType.CLICK_SINGLE, Result = null, DisplayName = "Literal<ClickType>" }, EvaluationOrder = -1
                        }
                        , MouseButton = new System.Activities.InArgument<UiPath.Core.MouseButton>
                        {
                            Expression = new System.Activities.Expressions.Literal<UiPath.Core.MouseButton> { Value = UiPath.Core.MouseButton.BTN_LEFT, Result = null, DisplayName = "Literal<MouseButton>" }, EvaluationOrder = -1
                        }
                        , DelayMS = null, DelayBefore = null, AlterIfDisabled = null, Target = new UiPath.Core.Activities.Target
                        {
                            Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = _rm.GetString("rv59"), Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , TimeoutMS = new System.Activities.InArgument<System.Int32> { Expression = null, EvaluationOrder = -1 }, WaitForReady = new System.Activities.InArgument<UiPath.Core.WaitForReady> { Expression = null, EvaluationOrder = -1 }, InformativeScreenshot = "a3f356776fcaf5dfc258cdbe97b82012"
                            , Id = ((System.Guid)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Guid)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"e6edd058-7e49-44aa-a4c4-1bc28310ade1")))
                        }
                        , ContinueOnError = null, DisplayName = "Click 'Tilføj & luk'"
                    }, "Click_7")
                    , (System.Activities.Activity)Init(new System.Activities.Statements.Delay
                    {
                        Duration = new System.Activities.InArgument<System.TimeSpan> { Expression = new System.Activities.Expressions.Literal<System.TimeSpan> { Value = (System.TimeSpan)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.TimeSpan)).ConvertFrom(null, (System.Globalization.CultureInfo)null, @"00:00:05")), Result = null, DisplayName = "Literal<TimeSpan>" }, EvaluationOrder = -1 },
                        DisplayName = "Delay"
                    }, "Delay_1")
                    , },
                    DisplayName = "Do"
                }, "Sequence_2")
            };
            // Try runs the guarded directory switch first, then the start log, the browser scope
            // and the end log. If any step throws, the remaining steps are skipped, so "End" is
            // logged only after the browser scope finishes without an exception. The catch handler
            // restores the directory itself before rethrowing, and Finally restores it again; both
            // write the same saved value, so restoring twice gives the same result.
            System.Activities.Statements.TryCatch __GetDataTable__TryCatch = new System.Activities.Statements.TryCatch
            {
                Try = new System.Activities.Statements.Sequence
                {
                    Activities = { new System.Activities.Statements.If
                    {
                        // When this guard holds, the current directory is first copied into the
                        // variable and only then replaced with the value of expression rv13.
                        // Reversing the two assignments would save the new directory instead of
                        // the old one, and both restores would then leave the process in the
                        // switched directory.
                        Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4")),
                        Then = new System.Activities.Statements.Sequence
                        {
                            Activities = { new System.Activities.Statements.Assign
                            {
                                // Writes straight to the variable object through VariableReference
                                // rather than by VB name. The value is read from
                                // Environment.CurrentDirectory at the moment this step runs, which
                                // is before the switch below.
                                To = new System.Activities.OutArgument<System.String> { Expression = new System.Activities.Expressions.VariableReference<System.String> { Variable = __GetDataTable__Path, Result = null, DisplayName = "VariableReference<String>" }, EvaluationOrder = -1 },
                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"System.Environment.CurrentDirectory")),
                                DisplayName = "Assign"
                            }
                            , new System.Activities.Statements.Assign
                            {
                                To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 },
                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv13"))),
                                DisplayName = "Assign"
                            }
                            , }
                            , DisplayName = "Sequence"
                        }
                        , Else = null, DisplayName = "If", }
                    , (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                    {
                        Activities = { (System.Activities.Activity)Init(new UiPath.Core.Activities.LogMessage { Message = new System.Activities.InArgument<System.Object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(@"""Start - ElvoTix_AddActivity""")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel> { Value = UiPath.Core.Activities.LogLevel.Info, Result = null, DisplayName = "Literal<LogLevel>" }, EvaluationOrder = -1
                            }
                            , DisplayName = "Log Message"
                        }, "LogMessage_1")
                        , (System.Activities.Activity)Init(new UiPath.Core.Activities.BrowserScope
                        {
                            Body = __IOD1Scope_ACTION, Selector = new System.Activities.InArgument<System.String>
                            {
                                Expression = new System.Activities.Expressions.Literal<System.String> { Value = @"<html app='Firefox.exe' url='*elvotix.example*' />", Result = null, DisplayName = "Literal<String>" }, EvaluationOrder = -1
                            }
                            , BrowserType = new System.Activities.InArgument<UiPath.Core.BrowserType>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.BrowserType> { Value = UiPath.Core.BrowserType.Firefox, Result = null, DisplayName = "Literal<BrowserType>" }, EvaluationOrder = -1
                            }
                            , SearchScope = null, Browser = null, TimeoutMS = null, UiBrowser = null, Reference = null, InformativeScreenshot = "e5fe9c99ac0efc5974adc147819b09ea", ContinueOnError = null, DisplayName = "Attach Browser 'chrome.exe Calmelor'", ContentHash = null
                        }, "BrowserScope_1")
                        , (System.Activities.Activity)Init(new UiPath.Core.Activities.LogMessage { Message = new System.Activities.InArgument<System.Object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>(@"""End - ElvoTix_AddActivity""")), Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>
                            {
                                Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel> { Value = UiPath.Core.Activities.LogLevel.Info, Result = null, DisplayName = "Literal<LogLevel>" }, EvaluationOrder = -1
                            }
                            , DisplayName = "Log Message"
                        }, "LogMessage_2")
                        , }, DisplayName = "ElvoTix_AddActivity"
                    }, "Sequence_1")
                    , }, DisplayName = "Sequence"
                },
                Finally = new System.Activities.Statements.If
                {
                    Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4")),
                    Then = new System.Activities.Statements.Sequence
                    {
                        Activities = { new System.Activities.Statements.Assign
                        {
                            // Restore on the finally path, under the same rv4 guard. It copies the
                            // value saved at the start of Try back into the process current
                            // directory.
                            To = new System.Activities.OutArgument<System.String> { Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String> { ExpressionText = "System.Environment.CurrentDirectory", Result = null, DisplayName = "VisualBasicReference<String>" }, EvaluationOrder = -1 },
                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(@"____currentDirectory____")),
                            DisplayName = "Assign"
                        }
                        , }
                        , DisplayName = "Sequence"
                    }
                    , Else = null, DisplayName = "If", },
                DisplayName = "TryCatch",
                Catches =
                {
                    __TRYFINALLY__1_ARG1
                }
            };
            // Exists to declare the saved-directory variable at a scope that encloses the whole
            // TryCatch. A variable declared inside Try would not be visible to the catch handler
            // or to Finally, and their restore expressions could not resolve it by name.
            var __GetDataTable__Workflow = new System.Activities.Statements.Sequence
            {
                Variables =
                {
                    __GetDataTable__Path
                }
                , Activities = { __GetDataTable__TryCatch }, DisplayName = "Sequence"
            };
            // This root becomes the body the runtime executes for the activity. Apart from
            // refilling IdRefDictionary, building it changes no state on this instance.
            return __GetDataTable__Workflow;
        }

        #endregion

        #region Members

        /// <summary>
        /// Node-to-id map that can be filled while the activity is constructed; every build copies
        /// it as the starting contents of IdRefDictionary. It is created in the constructor, so it
        /// is never null by the time GetImplementation runs.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary { get; set; }

        /// <summary>
        /// Records a node built during construction and returns it unchanged, so a call can wrap an
        /// object inline where the object itself is expected. Adding the same node object twice
        /// throws ArgumentException from Dictionary.Add.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            this.ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Node-to-id map for the tree produced by the latest build. GetImplementation replaces it
        /// with a fresh copy each time, so it reflects only the most recently built tree.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }

        /// <summary>
        /// Tags a node with its id and hands it back as object, which is why every call site casts
        /// the result back to Activity. Ids are stored as values, so the same id string could
        /// appear twice. Passing the same node object twice throws ArgumentException, and a null
        /// node throws ArgumentNullException, since Dictionary keys cannot be null.
        /// </summary>
        private object Init(object node, string idRef)
        {
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }

        #endregion


    }
}
