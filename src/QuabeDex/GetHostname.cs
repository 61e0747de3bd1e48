/*
 * Defines a reusable workflow activity that runs a script in a matching Firefox page, stores the
 * script's result in its out_Hostname output and logs that result. The constructor records the
 * expression namespaces, the assembly references and the compiled-expression root, then gives the
 * runtime GetImplementation, which builds the activity tree when it is asked for. That tree wraps
 * the work in a TryCatch. When a condition read from resources is true, the current directory is
 * saved to a workflow variable and replaced before the work, then restored from that variable in
 * the catch before rethrowing, and again in the finally. Init and IdRefDictionary pair named
 * identifiers with the nodes that carry them, and the dictionary must exist before the tree is
 * built.
 */
namespace QuabeDex
{
    
    
    /// <summary>
    /// These designer attributes keep the activity visible in the toolbox and place it under the
    /// ElvoTix category with the shown display name; the description string is kept exactly as it
    /// stands.
    /// </summary>
    [System.ComponentModel.BrowsableAttribute(true)]
    [System.ComponentModel.CategoryAttribute("ElvoTix")]
    [System.ComponentModel.DisplayNameAttribute("GetHostname")]
    [System.ComponentModel.DescriptionAttribute("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class GetHostname : System.Activities.Activity
    {
        /// <summary>
        /// The _rm
        /// </summary>
        private global::System.Resources.ResourceManager _rm = new global::System.Resources.ResourceManager("QuabeDex.GetHostname", typeof(GetHostname).Assembly);

        /// <summary>
        /// The only output of the activity, shown in the Output category of the designer; the
        /// workflow refers to it by the text "out_Hostname", so renaming this property breaks the
        /// script-output binding and the log message below.
        /// </summary>
        [System.ComponentModel.CategoryAttribute("Output")]
        public System.Activities.OutArgument<string> out_Hostname
        {
            get;
            set;
        }

        /// <summary>
        /// Runs once per instance and prepares everything that the text expressions in the
        /// implementation tree need, before the runtime builds that tree.
        /// </summary>
        public GetHostname()
        {
            this.ConstructorIdRefDictionary = new global::System.Collections.Generic.Dictionary<object, string>();
            // These are the imports that Visual Basic expression text inside the implementation is
            // resolved against; removing one can stop expressions such as the ones read from
            // resources from resolving.
            global::System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new string[]            {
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
                    "System.Windows.Markup"});
            // These are the assemblies whose types the implementation's expressions may use,
            // including the UiPath packages that supply InjectJsScript, Target and LogMessage.
            global::System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new global::System.Activities.Expressions.AssemblyReference[]            {
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Activities") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"Microsoft.VisualBasic") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"mscorlib") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Data") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Data.DataSetExtensions") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Drawing") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Core") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Xml") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Xml.Linq") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"PresentationFramework") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"WindowsBase") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"PresentationCore") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Xaml") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.System.Activities") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.UiAutomation.Activities") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.System.Activities.Design") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.ServiceModel") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"Microsoft.Bcl.AsyncInterfaces") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.ValueTuple") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.ComponentModel.Composition") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.Excel") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Memory") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.Mail") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.UIAutomationCore") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"UiPath.OCR.Activities.Design") },
                    new global::System.Activities.Expressions.AssemblyReference { AssemblyName = new global::System.Reflection.AssemblyName(@"System.Runtime.WindowsRuntime") }});
            // Implementation is a factory, not a tree: the runtime calls GetImplementation
            // whenever it needs the child activities, so each call builds a fresh set of nodes.
            this.Implementation = GetImplementation;
            // Registers the object that supplies compiled versions of the text expressions in the
            // implementation tree, so the Visual Basic strings below can be evaluated without
            // compiling them at run time.
            global::System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_8024.GetHostname_Expressions(this));
        }
        
        /// <summary>
        /// Builds a Sequence that holds one variable and a single TryCatch. The Try part may switch
        /// the current directory and then runs the inject-and-log steps. The Catch and Finally
        /// parts put the directory back under the same condition.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // The copy gives each build its own dictionary that starts with the constructor's
            // entries, and it must come before the tree below, because the Init calls in the
            // object initializer add to it while the tree is being created.
            this.IdRefDictionary = new global::System.Collections.Generic.Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Holds the current directory saved before the Try body changes it; it is declared on
            // the outer Sequence so that the Try, Catch and Finally parts all see the same value.
            global::System.Activities.Variable<System.String> currentDirectory = new global::System.Activities.Variable<System.String>
            {
                Name = "____currentDirectory____"
            };
            // The outer Sequence exists only to scope the variable around the TryCatch.
            return new System.Activities.Statements.Sequence()
            {
                Variables = 
                {
                    currentDirectory
                },
                Activities = 
                {
                    new System.Activities.Statements.TryCatch()
                    {
                        // Any exception from the Try body lands here: the directory is put back
                        // first, and then Rethrow passes the same exception on to the caller.
                        Catches = 
                        {
                            new System.Activities.Statements.Catch<global::System.Exception>
                            {
                                // The ActivityAction receives the caught exception as its
                                // argument, although the handler below does not use it.
                                Action = new global::System.Activities.ActivityAction<global::System.Exception>
                                {
                                    // The restore runs before Rethrow because nothing after
                                    // Rethrow in this handler would run.
                                    Handler = new System.Activities.Statements.Sequence()
                                    {
                                        Activities = 
                                        {
                                            new System.Activities.Statements.If()
                                            {
                                                Condition = new System.Activities.InArgument<global::System.Boolean>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                                                Then = new System.Activities.Statements.Sequence()
                                                {
                                                    Activities = 
                                                    {
                                                        new System.Activities.Statements.Assign()
                                                        {
                                                            // Writes back to the process-wide current directory
                                                            // through a Visual Basic reference, undoing the
                                                            // change made in the Try body.
                                                            To = new System.Activities.OutArgument<global::System.String>() { Expression = new global::Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                                            {
                                                                // This is process-wide state, so while it is changed
                                                                // it affects any other code in the process that
                                                                // resolves relative paths.
                                                                ExpressionText = "System.Environment.CurrentDirectory",
                                                                DisplayName = "VisualBasicReference<String>"
                                                            } },
                                                            Value = new System.Activities.InArgument<global::System.String>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                                            DisplayName = "Assign"
                                                        }
                                                    },
                                                    DisplayName = "Sequence"
                                                },
                                                DisplayName = "If"
                                            },
                                            new System.Activities.Statements.Rethrow()
                                            {
                                                DisplayName = "Rethrow"
                                            }
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    DisplayName = "ActivityAction`1"
                                }
                            }
                        },
                        Try = new System.Activities.Statements.Sequence()
                        {
                            Activities = 
                            {
                                new System.Activities.Statements.If()
                                {
                                    // When true, the current directory is saved and then replaced
                                    // by the value of resource string rv13; when false, the work
                                    // runs in whatever directory is already current and the
                                    // restores are skipped too.
                                    Condition = new System.Activities.InArgument<global::System.Boolean>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                                    Then = new System.Activities.Statements.Sequence()
                                    {
                                        Activities = 
                                        {
                                            new System.Activities.Statements.Assign()
                                            {
                                                // The save goes into the workflow variable object
                                                // directly rather than through expression text.
                                                To = new System.Activities.OutArgument<global::System.String>() { Expression = new global::System.Activities.Expressions.VariableReference<System.String>
                                                {
                                                    // This must be the same variable instance that is
                                                    // declared on the outer Sequence, or the restores
                                                    // would read a different value.
                                                    Variable = currentDirectory,
                                                    DisplayName = "VariableReference<String>"
                                                } },
                                                Value = new System.Activities.InArgument<global::System.String>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Environment.CurrentDirectory")),
                                                DisplayName = "Assign"
                                            },
                                            new System.Activities.Statements.Assign()
                                            {
                                                To = new System.Activities.OutArgument<global::System.String>() { Expression = new global::Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                                {
                                                    // This second Assign must follow the save; the other
                                                    // way round, the variable would capture the new
                                                    // directory and the restores would put back the
                                                    // wrong one.
                                                    ExpressionText = "System.Environment.CurrentDirectory",
                                                    DisplayName = "VisualBasicReference<String>"
                                                } },
                                                Value = new System.Activities.InArgument<global::System.String>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(_rm.GetString("rv13"))),
                                                DisplayName = "Assign"
                                            }
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    DisplayName = "If"
                                },
                                (System.Activities.Statements.Sequence)this.Init(new System.Activities.Statements.Sequence()
                                {
                                    Activities = 
                                    {
                                        (global::UiPath.Core.Activities.InjectJsScript)this.Init(new global::UiPath.Core.Activities.InjectJsScript()
                                        {
                                            // The script text is a literal read from resource
                                            // string rv14 when the tree is built, so changing the
                                            // script means changing the resource, not this code.
                                            ScriptCode = new System.Activities.InArgument<global::System.String>() { Expression = new global::System.Activities.Expressions.Literal<System.String>
                                            {
                                                // ResourceManager.GetString returns null when the
                                                // key is missing, which would leave the activity
                                                // with no script to run.
                                                Value = _rm.GetString("rv14"),
                                                DisplayName = "Literal<String>"
                                            } },
                                            ScriptOutput = new System.Activities.OutArgument<global::System.String>() { Expression = new global::Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                            {
                                                // The script's returned text is written into the
                                                // out_Hostname argument, resolved by name; whatever
                                                // the page script returns becomes the activity's
                                                // output as is.
                                                ExpressionText = "out_Hostname",
                                                DisplayName = "VisualBasicReference<String>"
                                            } },
                                            Target = new global::UiPath.Core.Activities.Target()
                                            {
                                                // The selector picks the browser window in which the
                                                // script runs: an html element of a Firefox process
                                                // whose URL matches the wildcard pattern.
                                                Selector = new System.Activities.InArgument<global::System.String>() { Expression = new global::System.Activities.Expressions.Literal<System.String>
                                                {
                                                    // The asterisks are wildcards, so any URL that
                                                    // contains the middle text matches; if no such
                                                    // Firefox page is open, the inject step fails and
                                                    // the exception goes to the catch above.
                                                    Value = "<html app='Firefox.exe' url='*elvotix.example*' />",
                                                    DisplayName = "Literal<String>"
                                                } },
                                                TimeoutMS = new System.Activities.InArgument<global::System.Int32>(),
                                                WaitForReady = new System.Activities.InArgument<global::UiPath.Core.WaitForReady>(),
                                                InformativeScreenshot = "0294a023ed77b475f4c582d275be658e",
                                                Id = new global::System.Guid("e0e631ab-6a0e-45b1-9205-165bb339ce55")
                                            },
                                            DisplayName = "Inject Js Script 'BODY'"
                                        }, "InjectJsScript_1"),
                                        (global::UiPath.Core.Activities.LogMessage)this.Init(new global::UiPath.Core.Activities.LogMessage()
                                        {
                                            // The out_Hostname value is read back immediately
                                            // after the inject step sets it, so the log shows
                                            // exactly what the script returned; if the script
                                            // fails, this step never runs.
                                            Message = new System.Activities.InArgument<global::System.Object>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>("\"Hostname: \"+out_Hostname")),
                                            Level = new System.Activities.InArgument<global::UiPath.Core.Activities.LogLevel>() { Expression = new global::System.Activities.Expressions.Literal<global::UiPath.Core.Activities.LogLevel>
                                            {
                                                // The message is written at Trace level, so it only
                                                // shows up when logging is set to include Trace
                                                // entries.
                                                Value = global::UiPath.Core.Activities.LogLevel.Trace,
                                                DisplayName = "Literal<LogLevel>"
                                            } },
                                            DisplayName = "Log Message"
                                        }, "LogMessage_1")
                                    },
                                    DisplayName = "GetHostname"
                                }, "Sequence_1")
                            },
                            DisplayName = "Sequence"
                        },
                        Finally = new System.Activities.Statements.If()
                        {
                            Condition = new System.Activities.InArgument<global::System.Boolean>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>(_rm.GetString("rv4"))),
                            Then = new System.Activities.Statements.Sequence()
                            {
                                Activities = 
                                {
                                    new System.Activities.Statements.Assign()
                                    {
                                        // The finally restore runs on success and on failure.
                                        // After a caught exception it runs a second time after the
                                        // catch, but with the same saved value, so the directory
                                        // ends up the same.
                                        To = new System.Activities.OutArgument<global::System.String>() { Expression = new global::Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>
                                        {
                                            // This is the same process-wide property that the Try
                                            // body changed, now set back to the saved value.
                                            ExpressionText = "System.Environment.CurrentDirectory",
                                            DisplayName = "VisualBasicReference<String>"
                                        } },
                                        Value = new System.Activities.InArgument<global::System.String>(new global::Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                        DisplayName = "Assign"
                                    }
                                },
                                DisplayName = "Sequence"
                            },
                            DisplayName = "If"
                        },
                        DisplayName = "TryCatch"
                    }
                },
                DisplayName = "Sequence"
            };
        }

        /// <summary>
        /// The constructor id reference dictionary
        /// </summary>
        internal global::System.Collections.Generic.Dictionary<object, string> ConstructorIdRefDictionary
        {
            // These are filled by InitFromConstructor; GetImplementation copies them as the
            // starting point of IdRefDictionary.
            get;
            set;
        }

        /// <summary>
        /// Records an identifier for a node created during construction and returns the node, so
        /// that it can wrap an expression inline.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            // Dictionary.Add throws ArgumentException if the same node object is registered twice.
            this.ConstructorIdRefDictionary.Add(node, idRef);
            // Returning the node as object means callers cast it back to its real type, as the
            // Init calls in the tree do.
            return node;
        }
        
        /// <summary>
        /// The id reference dictionary
        /// </summary>
        internal global::System.Collections.Generic.Dictionary<object, string> IdRefDictionary
        {
            // Rebuilt on every GetImplementation call from the constructor entries, and then
            // extended by each Init call made while that tree is built.
            get;
            set;
        }
        
        /// <summary>
        /// Used inline in the object initializers to tag a node with an identifier such as
        /// "InjectJsScript_1" while the tree is being built, which is why IdRefDictionary must
        /// already exist.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Each node must be a distinct object: adding the same instance twice throws. Because
            // every build creates new nodes, repeated GetImplementation calls do not collide.
            this.IdRefDictionary.Add(node, idRef);
            // The caller casts the returned object back to the node's own type so that it fits the
            // typed Activities collection.
            return node;
        }
    }
}
