/*
 * Builds a workflow activity that tries to attach to a window matched by a selector read from
 * resources, then calls BringToForeground on that window. The constructor registers the VB
 * namespaces and assemblies the expressions need, sets GetImplementation as the lazy tree factory
 * and attaches a compiled-expression root. GetImplementation first configures variables, catch
 * handlers and delegate arguments as separate objects, then returns one Sequence that nests them.
 * An outer TryCatch may change the process's current directory for the duration and restores it
 * afterwards. An inner TryCatch turns any attach or foreground failure into an error log entry
 * instead of an exception.
 */
using System.Activities;
using System.Activities.Expressions;
using System.Activities.Statements;
using System.Activities.XamlIntegration;
using System.Activities.Validation;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Net.Mail;
using System.Xml;
using UiPath.Core;
using UiPath.Core.Activities;
using System.Windows.Markup;
using UiPath.UIAutomationNext.Activities;
using Microsoft.VisualBasic.Activities;
using System.Activities.DynamicUpdate;
using System.Reflection;


namespace QuabeDex
{
    /// <summary>
    /// As an Activity with no arguments, it takes no input and returns no output to the workflow
    /// that places it; the attributes only affect how it is listed in a designer, under the
    /// "ElvoTix" category.
    /// </summary>
    [Browsable(true)]
    [Category("ElvoTix")]
    [DisplayName("BringElvoTixToForeground")]
    [Description("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class BringElvoTixToForeground : System.Activities.Activity
    {
        /// <summary>
        /// Keys rv4, rv13 and rv23 are looked up while GetImplementation builds the tree, not when
        /// it runs, so the embedded resource set named here must hold them by then; GetString
        /// returns null for a missing key.
        /// </summary>
        private System.Resources.ResourceManager _rm = new System.Resources.ResourceManager("QuabeDex.BringElvoTixToForeground", typeof(BringElvoTixToForeground).Assembly);
        /// <summary>
        /// No activity tree is built here; the constructor only sets metadata and hands the runtime
        /// a delegate that builds the tree later.
        /// </summary>
        public BringElvoTixToForeground()
        {
            {
                // Created first because InitFromConstructor adds to it and GetImplementation
                // copies it, and both would fail on a null dictionary.
                this.ConstructorIdRefDictionary = new Dictionary<object, string>();
                // These imports let the VB expression texts in the tree resolve short type names;
                // removing one an expression relies on makes that expression fail to resolve.
                TextExpression.SetNamespacesForImplementation(this, new string[] {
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
                        "System.Runtime.Serialization"});
                // Types named in the expressions, such as UiPath.Core.Window for the Window
                // variable and LogLevel for the log step, must be found in one of these
                // assemblies.
                TextExpression.SetReferencesForImplementation(this, new AssemblyReference[] {
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Activities")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("Microsoft.VisualBasic")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("mscorlib")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Data")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Data.DataSetExtensions")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Drawing")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Core")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Xml")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Xml.Linq")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("PresentationFramework")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("WindowsBase")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("PresentationCore")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Xaml")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.System.Activities")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.UiAutomation.Activities")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Runtime.Serialization")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.System.Activities.Design")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.ServiceModel")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("Microsoft.Bcl.AsyncInterfaces")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.ValueTuple")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.ComponentModel.Composition")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Memory")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.Excel")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.Mail")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.UIAutomationCore")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("UiPath.OCR.Activities.Design")},
                        new AssemblyReference() {AssemblyName = new AssemblyName("System.Runtime.WindowsRuntime")}});
            }
            // Converts the method group to a Func<Activity>; the runtime calls it when it needs
            // the implementation, and each call builds a brand-new tree.
            this.Implementation = this.GetImplementation;
            // Registers an expressions object, built around this activity, as the
            // compiled-expression root, so the VB expressions in the tree can be evaluated through
            // it.
            CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_3996.BringElvoTixToForeground_Expressions(this));
        }
        /// <summary>
        /// Objects are declared up front so each can be configured separately and then referenced
        /// by identity from several places in the returned tree; a Variable must be the same
        /// instance that a Sequence declares and that expressions reference.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // Starting from a copy keeps the idRefs Init adds during this build out of
            // ConstructorIdRefDictionary, so each later call begins with only the constructor's
            // entries instead of piling up nodes from earlier trees.
            this.IdRefDictionary = new Dictionary<object, string>(this.ConstructorIdRefDictionary);
            // Holds the current directory saved before it is changed, so the catch handler and the
            // Finally can put it back; it is declared on the outermost Sequence so all three
            // places can see it.
            System.Activities.Variable<string> var = new System.Activities.Variable<string>();
            // Outer catch for any exception from the Try: when rv4 holds it restores the saved
            // directory, then rethrows so the failure still reaches the caller. Its action has no
            // Argument, so the handler never reads the exception.
            System.Activities.Statements.Catch<System.Exception> __Catch_1 = new System.Activities.Statements.Catch<System.Exception>();
            System.Activities.ActivityAction<System.Exception> __ActivityActionOfException_1 = new System.Activities.ActivityAction<System.Exception>();
            // Receives the window found by the WindowScope and supplies the InvokeMethod target;
            // it is declared on the inner Sequence, so it exists only while that Sequence runs.
            System.Activities.Variable<UiPath.Core.Window> applicationWindow = new System.Activities.Variable<UiPath.Core.Window>();
            // Inner catch around the attach and foreground steps; it logs and does not rethrow, so
            // any failure there lets this activity finish normally instead of faulting the
            // workflow.
            System.Activities.Statements.Catch<System.Exception> __Catch_4 = new System.Activities.Statements.Catch<System.Exception>();
            System.Activities.ActivityAction<System.Exception> __ActivityActionOfException_4 = new System.Activities.ActivityAction<System.Exception>();
            // Carries the caught exception into the log handler; the handler's message is a fixed
            // string and does not read it.
            System.Activities.DelegateInArgument<System.Exception> exception = new System.Activities.DelegateInArgument<System.Exception>();
            // Body for the WindowScope, which passes its target in as ContextTarget; the body is
            // an empty Sequence, so the scope only attaches and outputs the window.
            System.Activities.ActivityAction<object> __ActionOfObject_1 = new System.Activities.ActivityAction<object>();
            System.Activities.DelegateInArgument<object> ContextTarget = new System.Activities.DelegateInArgument<object>();
            // The catch handler and the Finally read this variable through VB text by this exact
            // name, so renaming it without changing those texts breaks the restore.
            var.Name = "____currentDirectory____";
            var.Modifiers = System.Activities.VariableModifiers.None;
            // Runs only when the outer Try faults; after the optional restore, Rethrow passes the
            // same exception on, so the directory is put back before the fault leaves this
            // activity.
            __ActivityActionOfException_1.Handler = new System.Activities.Statements.Sequence() {
                Activities = {
                    new System.Activities.Statements.If() {
                        // The same resource expression guards the save, this restore and the
                        // Finally restore, and is evaluated afresh each time, so all three agree
                        // on whether the directory was touched.
                        Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(this._rm.GetString("rv4")),
                        Then = new System.Activities.Statements.Sequence() {
                            Activities = {
                                new System.Activities.Statements.Assign() {
                                    // Writes through a VB reference to the static
                                    // Environment.CurrentDirectory property, which changes the
                                    // directory for the whole process, not just this workflow.
                                    To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1},
                                    Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                    DisplayName = "Assign",
                                }
                            },
                            DisplayName = "Sequence"
                        },
                        Else = null,
                        DisplayName = "If",
                    },
                    new System.Activities.Statements.Rethrow() {
                        DisplayName = "Rethrow",
                    }
                },
                DisplayName = "Sequence"
            };
            __ActivityActionOfException_1.DisplayName = "ActivityAction`1";
            __Catch_1.Action = __ActivityActionOfException_1;
            // The WindowScope output and the InvokeMethod target both find this variable through
            // VB text "Window", so they are bound by this name, not by object reference.
            applicationWindow.Name = "Window";
            applicationWindow.Modifiers = System.Activities.VariableModifiers.None;
            exception.Name = "exception";
            // Binding the argument is what exposes the caught exception under the name "exception"
            // inside the handler.
            __ActivityActionOfException_4.Argument = exception;
            // Init records the handler under "LogMessage_1" and returns the same object, so it can
            // be cast back and assigned in one expression; the entry is written at Error level.
            __ActivityActionOfException_4.Handler = (UiPath.Core.Activities.LogMessage)Init(new UiPath.Core.Activities.LogMessage() {
                Message = new System.Activities.InArgument<System.Object>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Object>("\"Failed to bring to foreground\"")),
                Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>() {
                    Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() {
                        Value = UiPath.Core.Activities.LogLevel.Error,
                        DisplayName = "Literal<LogLevel>",
                    },
                    EvaluationOrder = -1
                },
                DisplayName = "Log Message",
            }, "LogMessage_1");
            __ActivityActionOfException_4.DisplayName = "ActivityAction`1";
            __Catch_4.Action = __ActivityActionOfException_4;
            ContextTarget.Name = "ContextTarget";
            // ContextTarget is the name the scope body would use to reach the scope's target; the
            // empty body never uses it.
            __ActionOfObject_1.Argument = ContextTarget;
            __ActionOfObject_1.DisplayName = "ActivityAction`1";
            // Registered as "Sequence_2"; with no child activities, running the body does nothing.
            __ActionOfObject_1.Handler = (System.Activities.Statements.Sequence)Init(new System.Activities.Statements.Sequence() {
                DisplayName = "Do"
            }, "Sequence_2");
            // The outer Sequence declares the saved-directory variable and runs a TryCatch. Its
            // Try may save and change the directory, then runs an inner Sequence that declares
            // Window and wraps WindowScope followed by InvokeMethod in the logging TryCatch.
            // InvokeMethod must come after the WindowScope: only once the scope has finished is
            // Window set, and calling earlier would hit a null target and fall into the log
            // handler.
            return new System.Activities.Statements.Sequence() {
                Variables = {
                    var
                },
                Activities = {
                    new System.Activities.Statements.TryCatch() {
                        // Only the outer catch goes here; the inner catch is passed through Init
                        // into the inner TryCatch below, so each catch belongs to exactly one
                        // TryCatch.
                        Catches = {
                            __Catch_1
                        },
                        Try = new System.Activities.Statements.Sequence() {
                            Activities = {
                                new System.Activities.Statements.If() {
                                    // The save must come first: the first Assign copies
                                    // Environment.CurrentDirectory into the variable, the second
                                    // sets it to the value of the rv13 expression. Swapped, the
                                    // variable would hold the new directory and every restore
                                    // would leave the process there.
                                    Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(this._rm.GetString("rv4")),
                                    Then = new System.Activities.Statements.Sequence() {
                                        Activities = {
                                            new System.Activities.Statements.Assign() {
                                                // VariableReference binds to the Variable object
                                                // directly, while the restores find it by name
                                                // through VB; both reach the same variable because
                                                // its Name was set to match that text.
                                                To = new System.Activities.OutArgument<System.String>() {Expression = new System.Activities.Expressions.VariableReference<System.String>() {Variable = var, DisplayName = "VariableReference<String>"}, EvaluationOrder = -1},
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Environment.CurrentDirectory")),
                                                DisplayName = "Assign",
                                            },
                                            new System.Activities.Statements.Assign() {
                                                To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1},
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>(this._rm.GetString("rv13"))),
                                                DisplayName = "Assign",
                                            },
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    Else = null,
                                    DisplayName = "If",
                                },
                                (System.Activities.Statements.Sequence)Init(new System.Activities.Statements.Sequence() {
                                    Variables = {
                                        applicationWindow
                                    },
                                    Activities = {
                                        (System.Activities.Statements.TryCatch)Init(new System.Activities.Statements.TryCatch() {
                                            Catches = {
                                                (System.Activities.Statements.Catch<System.Exception>)Init(__Catch_4, "Catch`1_1")
                                            },
                                            Try = (System.Activities.Statements.Sequence)Init(new System.Activities.Statements.Sequence() {
                                                Activities = {
                                                    (UiPath.Core.Activities.WindowScope)Init(new UiPath.Core.Activities.WindowScope() {
                                                        Selector = new System.Activities.InArgument<System.String>() {
                                                            Expression = new System.Activities.Expressions.Literal<System.String>() {
                                                                Value = this._rm.GetString("rv23"),
                                                                DisplayName = "Literal<String>",
                                                            },
                                                            EvaluationOrder = -1
                                                        },
                                                        ApplicationWindow = new System.Activities.OutArgument<UiPath.Core.Window>() {
                                                            Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<UiPath.Core.Window>() {
                                                                ExpressionText = "Window",
                                                                DisplayName = "VisualBasicReference<Window>",
                                                            },
                                                            EvaluationOrder = -1
                                                        },
                                                        Body = __ActionOfObject_1,
                                                        InformativeScreenshot = "3dbaadd8f276e8bc6346eaf175600404",
                                                        DisplayName = "Attach Window 'chrome.exe Brightvale'",
                                                    }, "WindowScope_1"),
                                                    (System.Activities.Statements.InvokeMethod)Init(new System.Activities.Statements.InvokeMethod() {
                                                        MethodName = "BringToForeground",
                                                        TargetObject = new System.Activities.InArgument<UiPath.Core.Window>(new Microsoft.VisualBasic.Activities.VisualBasicValue<UiPath.Core.Window>("Window")),
                                                        DisplayName = "Invoke Method",
                                                    }, "InvokeMethod_1"),
                                                },
                                                DisplayName = "Sequence"
                                            }, "Sequence_3"),
                                            Finally = null,
                                            DisplayName = "Try Catch",
                                        }, "TryCatch_1"),
                                    },
                                    DisplayName = "BringElvoTixToForeground"
                                }, "Sequence_1"),
                            },
                            DisplayName = "Sequence"
                        },
                        Finally = new System.Activities.Statements.If() {
                            Condition = new Microsoft.VisualBasic.Activities.VisualBasicValue<bool>(this._rm.GetString("rv4")),
                            Then = new System.Activities.Statements.Sequence() {
                                Activities = {
                                    new System.Activities.Statements.Assign() {
                                        // The Finally restores the saved directory when rv4 holds,
                                        // covering the path where the Try completes normally and
                                        // the catch handler never runs.
                                        To = new System.Activities.OutArgument<System.String>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>() {ExpressionText = "System.Environment.CurrentDirectory", DisplayName = "VisualBasicReference<String>"}, EvaluationOrder = -1},
                                        Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                        DisplayName = "Assign",
                                    }
                                },
                                DisplayName = "Sequence"
                            },
                            Else = null,
                            DisplayName = "If",
                        },
                        DisplayName = "TryCatch",
                    }
                },
                DisplayName = "Sequence",
            };
        }

        /// <summary>
        /// Filled during construction through InitFromConstructor; because GetImplementation copies
        /// it, it acts as the baseline for every build.
        /// </summary>
        internal Dictionary<object, string> ConstructorIdRefDictionary { get; set; }
        /// <summary>
        /// Returns the node unchanged so a call can wrap an object initializer inline;
        /// Dictionary.Add throws ArgumentException if the same node is registered twice.
        /// </summary>
        private object InitFromConstructor(object node, string idRef)
        {
            this.ConstructorIdRefDictionary.Add(node, idRef);
            return node;
        }

        /// <summary>
        /// Maps each node of the most recently built tree to its idRef string, such as
        /// "WindowScope_1"; it is replaced on every GetImplementation call.
        /// </summary>
        internal Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Same pattern as InitFromConstructor, but writes to the per-build dictionary, which
        /// exists only once GetImplementation has created it, so this can only be called during a
        /// build.
        /// </summary>
        private object Init(object node, string idRef)
        {
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
